' Builds, on every request, the server control tree of an e-mail form whose event handling lives
' in the _LoadEmail base class. The tree is a form holding a ScriptManager, a 7-second Timer, a
' header user control and an UpdatePanel. The panel's content is a template filled by
' __BuildControl__control2, which lays out a status image, a message label, a timeout span, the
' subject and editor fields, and the nested TableCase and tableProblem tables. Those tables hold
' the buttons, the address boxes, the priority list, the attachments area and the footer. Named
' builder methods create a control, store it in the matching field so the base class can reach it,
' set its properties and nest children through IParserAccessor between literals of static markup.
' FrameworkInitialize drives the build after the first instance has cached the string resource and
' dependency list in shared fields, and the Timer's Tick reaches the panel through an
' AsyncPostBackTrigger.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class loademail_aspx
    Inherits Global._LoadEmail

    ''' <summary>
    ''' Set to True by the first constructor run that loads the resource and dependencies; later
    ''' page objects see it and reuse the two shared fields below instead of reloading them.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' Holds the object returned by ReadStringResource; FrameworkInitialize points the page at it
    ''' before any CreateResourceBasedLiteralControl call reads markup out of it.
    ''' </summary>
    Private Shared __stringResource As Object
    ''' <summary>
    ''' Wrapped form of the five dependency paths, attached to each page object in
    ''' FrameworkInitialize after its tree is built.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/loademail.aspx"
        ' Shared fields outlive a single page object, so this block normally runs for the first
        ' instance and is skipped by the ones after it.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' dependencies(4) declares five slots, indices 0 to 4, one for each assignment below:
            ' the markup, the code file and the three user controls embedded in the page.
            Dim dependencies(4) As String
            dependencies(0) = "~/loademail.aspx"
            dependencies(1) = "~/loademail.aspx.vb"
            dependencies(2) = "~/header.ascx"
            dependencies(3) = "~/footer.ascx"
            dependencies(4) = "~/timeout.ascx"
            ' Wrapped once here so every later instance can attach the same object without
            ' rebuilding the array.
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        ' ScriptTimeout is measured in seconds, so 30000000 works out to about 347 days (30000000
        ' / 86400 ≈ 347.2); it sits outside the one-time block and is set on every construction.
        Server.ScriptTimeout = 30000000
    End Sub

    ' Page_Load, Page_Unload and the timer's Tick are bound through Handles in _LoadEmail, so
    ' automatic Page_ binding stays off; having both would run them twice.
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Creates the ScriptManager that the Timer and UpdatePanel depend on for partial rendering;
    ''' Form1 adds it as its first real child.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim ctrl As New ScriptManager()
        ' Assigning the field before the control is returned gives _LoadEmail its reference to
        ' this instance; every builder named after a control follows the same pattern.
        ScriptManager1 = ctrl
        ctrl.ID = "ScriptManager1"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Timer that drives the refresh: Interval is in milliseconds, so 7000 fires Tick
    ''' every 7 seconds while the page is open in the browser.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTimerLoadEmail() As System.Web.UI.Timer
        Dim ctrl As New System.Web.UI.Timer()
        TimerLoadEmail = ctrl
        ctrl.ID = "TimerLoadEmail"
        ctrl.Interval = 7000
        Dim parser As IParserAccessor = ctrl
        ' The only child is the whitespace that sat between the timer's tags in the markup.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Creates the header user control; InitializeAsUserControl(Me.Page) attaches it to this page
    ''' before it gets its ID and joins the tree. The timeout and footer builders use the same call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTopHeader() As header
        Dim ctrl As New header()
        TopHeader = ctrl
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "TopHeader"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the status image that heads the panel template; because it lives inside
    ''' UpdatePanelCase, any change made to its Src is re-rendered on each partial refresh.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbusyCase() As HtmlImage
        Dim ctrl As New HtmlImage()
        busyCase = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "busyCase"
        ctrl.Border = 0
        ctrl.Src = "images/red.gif"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the message label. It starts hidden, so its bold green text, FromArgb(0, 153, 51),
    ''' appears only after something sets Visible to True.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMessage() As Label
        Dim ctrl As New Label()
        lblMessage = ctrl
        ctrl.TemplateControl = Me
        ' ApplyStyleSheetSkin runs before the property assignments, so the explicit values that
        ' follow override anything a theme skin sets for Label.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMessage"
        ctrl.Font.Bold = True
        ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 153, 51)
        ctrl.Text = "Mandatory fields not filled!"
        ctrl.Visible = False
        ctrl.Width = New Unit(790.0R, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the timeout user control that spanTimeOut wraps.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTimeOut1() As timeout
        Dim ctrl As New timeout()
        TimeOut1 = ctrl
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "TimeOut1"
        Return ctrl
    End Function

    ''' <summary>
    ''' Wraps TimeOut1 between two whitespace literals in a span, so hiding or showing the span
    ''' takes the timeout control with it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlspanTimeOut() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        spanTimeOut = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "spanTimeOut"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim timeOutControl As timeout = __BuildControlTimeOut1()
        parser.AddParsedSubObject(timeOutControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Return ctrl
    End Function

    ''' <summary>
    ''' The caption "Subject" is added as a parsed literal child rather than through Text; the From,
    ''' To and Cc labels further down do the same.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblSubject() As Label
        Dim ctrl As New Label()
        lblSubject = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblSubject"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Subject"))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the subject box. Its 810px width matches the editor and tableProblem, so all three
    ''' line up in one column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtSubject() As TextBox
        Dim ctrl As New TextBox()
        txtSubject = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtSubject"
        ctrl.Height = New Unit(16.0R, UnitType.Pixel)
        ctrl.Width = New Unit(810.0R, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the rich-text editor for the message body, 810 by 120 pixels. scriptPath is the
    ''' relative folder the editor takes its scripts from, and UseTab is turned off.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControloEdit1() As InnovaStudio.WYSIWYGEditor
        Dim ctrl As New InnovaStudio.WYSIWYGEditor()
        oEdit1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "oEdit1"
        ctrl.Height = New Unit(120.0R, UnitType.Pixel)
        ctrl.scriptPath = "scripts/"
        ctrl.UseTab = False
        ctrl.Width = New Unit(810.0R, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' The Sent, Reply and Forward buttons share the same 90 by 24 pixel size and differ only in ID
    ''' and caption; no click handler is attached in these builders.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmdSent() As Button
        Dim ctrl As New Button()
        cmdSent = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "cmdSent"
        ctrl.Height = New Unit(24.0R, UnitType.Pixel)
        ctrl.Text = "Sent"
        ctrl.Width = New Unit(90.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmdReply() As Button
        Dim ctrl As New Button()
        cmdReply = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "cmdReply"
        ctrl.Height = New Unit(24.0R, UnitType.Pixel)
        ctrl.Text = "Reply"
        ctrl.Width = New Unit(90.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmdForward() As Button
        Dim ctrl As New Button()
        cmdForward = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "cmdForward"
        ctrl.Height = New Unit(24.0R, UnitType.Pixel)
        ctrl.Text = "Forward"
        ctrl.Width = New Unit(90.0R, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Exit button; unlike the other three buttons, it carries client-side script.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlcmdExit() As Button
        Dim ctrl As New Button()
        cmdExit = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "cmdExit"
        ctrl.Height = New Unit(24.0R, UnitType.Pixel)
        ' The script runs in the browser before any postback: it reloads the current address into
        ' the same window and then calls window.close(). It doesn't return false, so it doesn't
        ' cancel the button's own submit.
        ctrl.OnClientClick = "window.open(location.href, '_self');window.close();"
        ctrl.Text = "Exit"
        ctrl.Width = New Unit(90.0R, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the label that fills the right-hand cell after the static received caption; it starts
    ''' with no text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblReceived() As Label
        Dim ctrl As New Label()
        lblReceived = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblReceived"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the first of four hidden labels placed after the inner button table; this one starts
    ''' with the placeholder text "[SessionID]".
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblTechnicianEmail() As Label
        Dim ctrl As New Label()
        lblTechnicianEmail = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblTechnicianEmail"
        ctrl.Font.Bold = True
        ctrl.Text = "[SessionID]"
        ' A control with Visible set to False is not rendered, but a Label keeps its Text in view
        ' state, so these hidden labels can carry values from one postback to the next.
        ctrl.Visible = False
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a hidden, empty label that follows the same view-state pattern as lblTechnicianEmail.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblEmailAction() As Label
        Dim ctrl As New Label()
        lblEmailAction = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblEmailAction"
        ctrl.Visible = False
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a hidden, empty label that follows the same pattern.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblEmailEntryID() As Label
        Dim ctrl As New Label()
        lblEmailEntryID = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblEmailEntryID"
        ctrl.Visible = False
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a hidden, empty label that follows the same pattern.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblTimeOut() As Label
        Dim ctrl As New Label()
        lblTimeOut = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblTimeOut"
        ctrl.Visible = False
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the single cell of TableCase's first row. An inner table splits it 70/30, with the
    ''' four buttons on the left and the received label on the right, and the four hidden labels
    ''' follow after the inner table closes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        Dim parser As IParserAccessor = ctrl
        ' The inner table is written as literal markup rather than as server tables, so its rows
        ' and cells can't be reached from code; only the controls placed between the literals can.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <table width=""100%"" >" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td width=""70%"">" & vbCrLf & "                                                        "))
        Dim sentButton As Button = __BuildControlcmdSent()
        parser.AddParsedSubObject(sentButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim replyButton As Button = __BuildControlcmdReply()
        parser.AddParsedSubObject(replyButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim forwardButton As Button = __BuildControlcmdForward()
        parser.AddParsedSubObject(forwardButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim exitButton As Button = __BuildControlcmdExit()
        parser.AddParsedSubObject(exitButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td align=""right"" width=""30%"">" & vbCrLf & "                                                        Recieved:&nbsp;"))
        Dim receivedLabel As Label = __BuildControllblReceived()
        parser.AddParsedSubObject(receivedLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </table>" & vbCrLf & "                                            "))
        Dim technicianEmailLabel As Label = __BuildControllblTechnicianEmail()
        parser.AddParsedSubObject(technicianEmailLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            &nbsp;&nbsp;"))
        Dim emailActionLabel As Label = __BuildControllblEmailAction()
        parser.AddParsedSubObject(emailActionLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim emailEntryIdLabel As Label = __BuildControllblEmailEntryID()
        parser.AddParsedSubObject(emailEntryIdLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim timeOutLabel As Label = __BuildControllblTimeOut()
        parser.AddParsedSubObject(timeOutLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Adds the button cell to the row's Cells collection; each row below is built through the same
    ''' pair of a row function and a cell-adding Sub.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control5(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control6()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        ' The cells go in through the row's own collection, so the row holds them before it is
        ' returned to the table builder.
        __BuildControl__control5(ctrl.Cells)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the From caption label.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblFrom() As Label
        Dim ctrl As New Label()
        lblFrom = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblFrom"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("From:"))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the sender box: read-only, pale yellow via FromArgb(255, 255, 204) and grooved, which
    ''' sets it apart visually from the editable To and Cc boxes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtFrom() As TextBox
        Dim ctrl As New TextBox()
        txtFrom = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtFrom"
        ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
        ctrl.Height = New Unit(16.0R, UnitType.Pixel)
        ' With ReadOnly set, the browser won't let the user type, and on postback the TextBox
        ' keeps its server-side value instead of taking a posted one.
        ctrl.ReadOnly = True
        ctrl.Width = New Unit(500.0R, UnitType.Pixel)
        ctrl.BorderStyle = BorderStyle.Groove
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblTo() As Label
        Dim ctrl As New Label()
        lblTo = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblTo"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("To:"))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the editable To box at the same 500 by 16 pixel size as the From box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtTo() As TextBox
        Dim ctrl As New TextBox()
        txtTo = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtTo"
        ctrl.Height = New Unit(16.0R, UnitType.Pixel)
        ctrl.Width = New Unit(500.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblCc() As Label
        Dim ctrl As New Label()
        lblCc = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblCc"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Cc:"))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Cc box with the same size and behaviour as the To box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtCc() As TextBox
        Dim ctrl As New TextBox()
        txtCc = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtCc"
        ctrl.Height = New Unit(16.0R, UnitType.Pixel)
        ctrl.Width = New Unit(500.0R, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' Only Text is set, so Value falls back to Text; this item's Value reads back as "Low".
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As ListItem
        Dim item As New ListItem()
        item.Text = "Low"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As ListItem
        Dim item As New ListItem()
        item.Text = "Normal"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As ListItem
        Dim item As New ListItem()
        item.Text = "High"
        Return item
    End Function

    ''' <summary>
    ''' Items are added in the order Low, Normal, High, giving indices 0, 1 and 2. If nothing
    ''' selects an item, the list shows index 0, "Low".
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As ListItemCollection)
        Dim lowItem As ListItem = __BuildControl__control11()
        __ctrl.Add(lowItem)
        Dim normalItem As ListItem = __BuildControl__control12()
        __ctrl.Add(normalItem)
        Dim highItem As ListItem = __BuildControl__control13()
        __ctrl.Add(highItem)
    End Sub

    ''' <summary>
    ''' Builds the priority drop-down at 150 by 20 pixels in a small font, then fills its Items
    ''' collection through __BuildControl__control10.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlddlPriority() As DropDownList
        Dim ctrl As New DropDownList()
        ddlPriority = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlPriority"
        ctrl.Height = New Unit(20.0R, UnitType.Pixel)
        ctrl.Width = New Unit(150.0R, UnitType.Pixel)
        ctrl.Font.Size = FontUnit.Small
        __BuildControl__control10(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the address cell: the From, To and Cc label and box pairs, then the priority list,
    ''' separated by blocks of static markup from the string resource.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ' The inline style width of 780px generally takes precedence in the browser over the width
        ' attribute of 290 set on the next line.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 780px")
        ctrl.Width = "290"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <table>" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td>" & vbCrLf & "                                                        "))
        Dim fromLabel As Label = __BuildControllblFrom()
        parser.AddParsedSubObject(fromLabel)
        ' Each resource block is a start offset and a length in the shared string resource, and
        ' consecutive blocks chain. For example, 35989 + 263 = 36252, where the next block starts,
        ' and 36252 + 349 = 36601 starts the one after. Edits to the markup have to keep these
        ' numbers in step with the resource.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(35989, 263, True))
        Dim fromTextBox As TextBox = __BuildControltxtFrom()
        parser.AddParsedSubObject(fromTextBox)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36252, 349, True))
        Dim toLabel As Label = __BuildControllblTo()
        parser.AddParsedSubObject(toLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36601, 321, True))
        Dim toTextBox As TextBox = __BuildControltxtTo()
        parser.AddParsedSubObject(toTextBox)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36922, 349, True))
        Dim ccLabel As Label = __BuildControllblCc()
        parser.AddParsedSubObject(ccLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37271, 263, True))
        Dim ccTextBox As TextBox = __BuildControltxtCc()
        parser.AddParsedSubObject(ccTextBox)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37534, 479, True))
        Dim priorityList As DropDownList = __BuildControlddlPriority()
        parser.AddParsedSubObject(priorityList)
        ' Closes the inner table in plain literal markup after the priority list.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control8(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control9()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        __BuildControl__control8(ctrl.Cells)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the cell of tableProblem's first row. It carries only the styleMandatoryFieldLeft
    ''' class, top alignment and whitespace, so it adds no controls.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "styleMandatoryFieldLeft")
        ctrl.VAlign = "top"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        " & vbCrLf & "                                                    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control19(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control20()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        __BuildControl__control19(ctrl.Cells)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the attachments span. It gets no children here, so whatever it shows has to be added
    ''' at run time through the spanAttachments field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlspanAttachments() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        spanAttachments = ctrl
        ctrl.ID = "spanAttachments"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the attachments cell: a bold heading and rule as literal markup, then the span.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.VAlign = "top"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <b>Attachments</b><hr /><br />" & vbCrLf & "                                                        "))
        Dim attachmentsSpan As HtmlGenericControl = __BuildControlspanAttachments()
        parser.AddParsedSubObject(attachmentsSpan)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control22(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control23()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        __BuildControl__control22(ctrl.Cells)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds TextBox1, which shares txtFrom's pale yellow background and grooved border at 488 by
    ''' 54 pixels, with Wrap turned off.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTextBox1() As TextBox
        Dim ctrl As New TextBox()
        TextBox1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "TextBox1"
        ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
        ctrl.BorderStyle = BorderStyle.Groove
        ctrl.Height = New Unit(54.0R, UnitType.Pixel)
        ctrl.Width = New Unit(488.0R, UnitType.Pixel)
        ctrl.Wrap = False
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the hidden field. Its value travels in the posted form, so a value written by browser
    ''' script reaches the server on the next postback.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHiddenField1() As HiddenField
        Dim ctrl As New HiddenField()
        HiddenField1 = ctrl
        ctrl.ID = "HiddenField1"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the only cell of tableUploadAttachments: a 5537-character resource block from offset
    ''' 38013, then TextBox1 and HiddenField1, then a closing block at 38013 + 5537 = 43550.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38013, 5537, True))
        Dim textBox As TextBox = __BuildControlTextBox1()
        parser.AddParsedSubObject(textBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim hiddenField As HiddenField = __BuildControlHiddenField1()
        parser.AddParsedSubObject(hiddenField)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43550, 387, True))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control29(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control30()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        __BuildControl__control29(ctrl.Cells)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control27(ByVal __ctrl As HtmlTableRowCollection)
        Dim row As HtmlTableRow = __BuildControl__control28()
        __ctrl.Add(row)
    End Sub

    ''' <summary>
    ''' Builds the upload table, which holds one row with one cell, created through
    ''' __BuildControl__control27, 28, 29 and 30 in turn.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltableUploadAttachments() As HtmlTable
        Dim ctrl As New HtmlTable()
        tableUploadAttachments = ctrl
        ctrl.ID = "tableUploadAttachments"
        __BuildControl__control27(ctrl.Rows)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the upload row's cell, which wraps tableUploadAttachments in whitespace literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.VAlign = "top"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim uploadTable As HtmlTable = __BuildControltableUploadAttachments()
        parser.AddParsedSubObject(uploadTable)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        " & vbCrLf & "                                                        " & vbCrLf & vbCrLf & "                                                    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control25(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control26()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        __BuildControl__control25(ctrl.Cells)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the footer user control. Its field is named Footer and is assigned just like the
    ''' header's.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlFooter() As footer
        Dim ctrl As New footer()
        Footer = ctrl
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "Footer"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the footer cell, placed as the last row inside tableProblem and therefore inside the
    ''' UpdatePanel template.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.VAlign = "top"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim footerControl As footer = __BuildControlFooter()
        parser.AddParsedSubObject(footerControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control32(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control33()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        __BuildControl__control32(ctrl.Cells)
        Return ctrl
    End Function

    ''' <summary>
    ''' Rows are added in render order: mandatory marker, attachments, upload area, footer.
    ''' Reordering these calls reorders the rows on the page.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control17(ByVal __ctrl As HtmlTableRowCollection)
        Dim mandatoryRow As HtmlTableRow = __BuildControl__control18()
        __ctrl.Add(mandatoryRow)
        Dim attachmentsRow As HtmlTableRow = __BuildControl__control21()
        __ctrl.Add(attachmentsRow)
        Dim uploadRow As HtmlTableRow = __BuildControl__control24()
        __ctrl.Add(uploadRow)
        Dim footerRow As HtmlTableRow = __BuildControl__control31()
        __ctrl.Add(footerRow)
    End Sub

    ''' <summary>
    ''' Builds tableProblem, borderless and 810px wide, the same width as the subject box and editor
    ''' above it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltableProblem() As HtmlTable
        Dim ctrl As New HtmlTable()
        tableProblem = ctrl
        ctrl.ID = "tableProblem"
        ctrl.Border = 0
        ctrl.Width = "810px"
        __BuildControl__control17(ctrl.Rows)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the cell that holds tableProblem; it has the same 780px inline style over a 290 width
    ''' attribute as the address cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        ctrl.VAlign = "top"
        ctrl.Width = "290"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 780px")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim problemTable As HtmlTable = __BuildControltableProblem()
        parser.AddParsedSubObject(problemTable)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control15(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control16()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        __BuildControl__control15(ctrl.Cells)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds TableCase's three rows in order: the buttons row, the addresses row, and the row
    ''' holding tableProblem.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As HtmlTableRowCollection)
        Dim buttonsRow As HtmlTableRow = __BuildControl__control4()
        __ctrl.Add(buttonsRow)
        Dim addressRow As HtmlTableRow = __BuildControl__control7()
        __ctrl.Add(addressRow)
        Dim problemRow As HtmlTableRow = __BuildControl__control14()
        __ctrl.Add(problemRow)
    End Sub

    ''' <summary>
    ''' Builds TableCase, which is created inside the panel template, so its field is set only when
    ''' that template is instantiated.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTableCase() As HtmlTable
        Dim ctrl As New HtmlTable()
        TableCase = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "TableCase"
        __BuildControl__control3(ctrl.Rows)
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the UpdatePanel's content template. It runs when the panel instantiates the template
    ''' into its container, not directly from __BuildControlTree, so fields it assigns (busyCase,
    ''' lblMessage, txtSubject, TableCase and the rest) stay Nothing until then. Everything it adds
    ''' is re-rendered on each partial postback.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim busyImage As HtmlImage = __BuildControlbusyCase()
        parser.AddParsedSubObject(busyImage)
        parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "                                "))
        Dim messageLabel As Label = __BuildControllblMessage()
        parser.AddParsedSubObject(messageLabel)
        ' Static markup from the resource sits between the message label and the timeout span; the
        ' next block starts at 43937 + 405 = 44342.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43937, 405, True))
        Dim timeOutSpan As HtmlGenericControl = __BuildControlspanTimeOut()
        parser.AddParsedSubObject(timeOutSpan)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44342, 479, True))
        Dim subjectLabel As Label = __BuildControllblSubject()
        parser.AddParsedSubObject(subjectLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <br />"))
        Dim subjectTextBox As TextBox = __BuildControltxtSubject()
        parser.AddParsedSubObject(subjectTextBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <br />" & vbCrLf & "                                "))
        Dim editor As InnovaStudio.WYSIWYGEditor = __BuildControloEdit1()
        parser.AddParsedSubObject(editor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim caseTable As HtmlTable = __BuildControlTableCase()
        parser.AddParsedSubObject(caseTable)
        ' Trailing resource block closing the template's markup, 284 characters from offset 44821.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44821, 284, True))
    End Sub

    ''' <summary>
    ''' Builds the trigger that names TimerLoadEmail and its Tick event. The Timer sits in Form1,
    ''' outside the panel, so without this trigger a Tick would cause a full postback instead of
    ''' refreshing only UpdatePanelCase.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "TimerLoadEmail"
        trigger.EventName = "Tick"
        Return trigger
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control34(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim trigger As AsyncPostBackTrigger = __BuildControl__control35()
        __ctrl.Add(trigger)
    End Sub

    ''' <summary>
    ''' Builds UpdatePanelCase: its template comes first, then its trigger.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanelCase() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        UpdatePanelCase = ctrl
        ' CompiledTemplateBuilder wraps __BuildControl__control2 as the template, and the panel
        ' calls it to fill its content container.
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control2))
        ctrl.ID = "UpdatePanelCase"
        __BuildControl__control34(ctrl.Triggers)
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the form, with children in this order: ScriptManager, Timer, header, resource markup,
    ''' then UpdatePanel. The ScriptManager stays ahead of the Timer and panel, which look it up.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlForm1() As HtmlForm
        Dim ctrl As New HtmlForm()
        Form1 = ctrl
        ctrl.ID = "Form1"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Dim scriptManager As ScriptManager = __BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div>" & vbCrLf & "        </div>" & vbCrLf & "        <div>" & vbCrLf & "            "))
        Dim loadTimer As System.Web.UI.Timer = __BuildControlTimerLoadEmail()
        parser.AddParsedSubObject(loadTimer)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        " & vbCrLf & "            <table cellpadding=""4"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td width=""800"" valign=""top"" bgcolor=""#FFFFFF"">" & vbCrLf & "                        "))
        Dim headerControl As header = __BuildControlTopHeader()
        parser.AddParsedSubObject(headerControl)
        ' Markup between the header and the panel comes from the resource at offset 45105, length
        ' 514; the closing block starts at 45105 + 514 = 45619.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45105, 514, True))
        Dim updatePanel As UpdatePanel = __BuildControlUpdatePanelCase()
        parser.AddParsedSubObject(updatePanel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45619, 339, True))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the page-level tree: the leading markup, the form, then the closing body and html
    ''' tags as a literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As loademail_aspx)
        ' With event validation off, posted event arguments and values are not checked against
        ' what the page rendered.
        __ctrl.EnableEventValidation = False
        ' InitializeCulture is the page's hook for setting Culture and UICulture, and it runs here
        ' before any child control is created.
        InitializeCulture()
        Dim parser As IParserAccessor = __ctrl
        ' The page's opening markup comes from the resource, 630 characters from offset 45958.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45958, 630, True))
        Dim form As HtmlForm = __BuildControlForm1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        " & vbCrLf & "</body>" & vbCrLf & "</html>"))
    End Sub

    ''' <summary>
    ''' Order matters: base initialization, then the resource pointer, then the control tree, then
    ''' the file dependencies.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        ' Must precede __BuildControlTree, because every CreateResourceBasedLiteralControl call in
        ' the builders reads its markup through this pointer.
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        ' Attaches the dependency object cached by the first constructor run, so this instance
        ' gets the same five paths without rebuilding the list.
        Me.AddWrappedFileDependencies(__fileDependencies)
    End Sub

    ''' <summary>
    ''' Returns one fixed constant, so every instance of this page type reports the same value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -1273459709
    End Function

    ''' <summary>
    ''' Passes the request straight to the base Page handling, which runs the page life cycle,
    ''' including FrameworkInitialize and the events wired up in _LoadEmail.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class

End Namespace

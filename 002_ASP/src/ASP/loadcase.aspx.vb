' Builds the whole server control tree for a case-editing page and supplies the framework hooks
' that start that build. FrameworkInitialize points the page at a shared block of static markup,
' then __BuildControlTree works down through the form, the timer, the update panel and its content
' template. Each builder creates one control or table piece, stores named controls in page
' members, sets layout properties and appends children through IParserAccessor in render order.
' Nearly all case content lives in UpdatePanelCase, which a 7-second timer refreshes
' asynchronously. The constructor must fill the shared string resource and dependency list before
' any tree is built.
Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Web
Imports System.Web.Caching
Imports System
Imports Microsoft.VisualBasic
Imports System.Drawing

Namespace ASP
''' <summary>
'''loadcase_aspx class.
'''</summary>
''' <remarks>
'''Auto-generated class.
'''</remarks>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Partial Public Class loadcase_aspx
        Inherits Global._LoadCase

        ''' <summary>
        ''' Shared by every instance of the page type. It stays False until one constructor has
        ''' loaded the string resource and the dependency list into the shared fields, then becomes
        ''' True so later requests skip both loads. It only goes back to False when the type is
        ''' loaded again, for example after the application restarts.
        ''' </summary>
        Private Shared __initialized As Boolean

        ''' <summary>
        ''' Runs for every request, because the framework creates a new page object each time. It
        ''' records the page's app-relative path, fills the shared string resource and dependency
        ''' list the first time only, and then raises the request's script timeout.
        ''' FrameworkInitialize runs later and reads the shared fields, so this constructor has to
        ''' finish filling them before any control tree is built.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Sub New()
            ' The app-relative path identifies this page to the framework. It is assigned before
            ' the shared loads and the timeout change, so it is already in place for every later
            ' step of the request.
            Me.AppRelativeVirtualPath = "~/loadcase.aspx"
            If Not __initialized Then
                ' ReadStringResource returns the block of static markup that each
                ' CreateResourceBasedLiteralControl call later slices by offset and length. The
                ' block does not change while the type is loaded, so it is read once into a shared
                ' field rather than on each request.
                __stringResource = Me.ReadStringResource()
                ' New String(4) declares the upper bound, not the count, so the array has five
                ' slots, indexes 0 through 4, one for each path assigned below. Adding a sixth
                ' dependency means raising this bound as well; otherwise the extra assignment
                ' throws IndexOutOfRangeException.
                Dim dependencies As String() = New String(4) {}
                dependencies(0) = "~/loadcase.aspx"
                dependencies(1) = "~/loadcase.aspx.vb"
                dependencies(2) = "~/header.ascx"
                dependencies(3) = "~/footer.ascx"
                dependencies(4) = "~/timeout.ascx"
                ' GetWrappedFileDependencies turns the five virtual paths into the object that
                ' AddWrappedFileDependencies expects. FrameworkInitialize registers that object on
                ' each page instance, so an edit to the page, its code file, or the header, footer
                ' or timeout user control makes the framework treat the compiled page as out of
                ' date.
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                ' Set last, after both shared fields hold values. If either load throws first, the
                ' flag stays False and the next constructed page tries the whole load again
                ' instead of running with empty shared fields.
                __initialized = True
            End If
            ' ScriptTimeout is measured in seconds, so 30000000 allows about 347 days (30,000,000
            ' / 86,400 ≈ 347.2), which in practice removes the time limit for this page's
            ' requests. The framework enforces this timeout only when the application runs with
            ' debug compilation off. The line sits outside the flag check because it applies to
            ' the current request, not to shared state.
            Server.ScriptTimeout = 30000000
        End Sub

        ' Page_Load and Page_Unload are bound through Handles, so automatic Page_ binding stays off;
        ' having both would run them twice.
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Builds the page's ScriptManager. The Timer and the UpdatePanel both need a ScriptManager
        ''' earlier in the control tree when they initialize, so __BuildControlForm1 adds this
        ''' control to the form before either of them. A page may hold only one ScriptManager, so a
        ''' second one anywhere in the tree, including inside a user control, raises an error at run
        ''' time.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As New ScriptManager()
            ' Each builder stores its new control in the page member of the same name before
            ' configuring it. Page code can then use the member directly instead of calling
            ' FindControl. The ID assigned next is the value that client IDs and FindControl
            ' lookups are built from.
            ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the Timer that drives automatic refreshes of the case panel. Interval is in
        ''' milliseconds, so 7000 gives one Tick every 7 seconds while the page stays open. The
        ''' timer sits outside UpdatePanelCase, so on its own a Tick would cause a full postback.
        ''' The AsyncPostBackTrigger from __BuildControl__control236 names TimerLoadCase and its
        ''' Tick event, which turns each Tick into an asynchronous refresh of that panel only.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlTimerLoadCase() As System.Web.UI.Timer
            Dim ctrl As New System.Web.UI.Timer()
            TimerLoadCase = ctrl
            ctrl.ID = "TimerLoadCase"
            ctrl.Interval = 7000
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the header user control. It is created with New rather than LoadControl, so
        ''' InitializeAsUserControl has to run before the control is added to the tree; that call
        ''' ties the control to this page and lets it build its own children. __BuildControlTimeOut2
        ''' and __BuildControlFooter follow the same order for the other two user controls.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlTopHeader() As header
            Dim ctrl As New header()
            TopHeader = ctrl
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "TopHeader"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the image that sits just after the header inside the panel. TemplateControl is
        ''' set to the page so that the relative Src, images/red.gif, resolves against the page's
        ''' own folder at render time. Border 0 renders as border="0". Through the busyCase member,
        ''' page code can change Src or Visible on any postback.
        ''' </summary>
        <DebuggerNonUserCode()>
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
        ''' Builds a second timeout user control, TimeOut2. __BuildControlspanTimeOutCase nests it
        ''' inside its span instead of adding it to the panel directly. Like the header, it is bound
        ''' to the page with InitializeAsUserControl before it gets a parent.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlTimeOut2() As timeout
            Dim ctrl As New timeout()
            TimeOut2 = ctrl
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "TimeOut2"
            Return ctrl
        End Function

        ''' <summary>
        ''' Wraps TimeOut2 in a named span so that page code can hide or show the whole block
        ''' through spanTimeOutCase without reaching into the user control. Children are appended in
        ''' render order: leading whitespace, the timeout control, then trailing whitespace. The
        ''' span renders them between its own &lt;span id=...&gt; and &lt;/span&gt; tags.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlspanTimeOutCase() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            spanTimeOutCase = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "spanTimeOutCase"
            Dim timeOutControl As timeout
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            timeOutControl = __BuildControlTimeOut2()
            parser.AddParsedSubObject(timeOutControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the Subject caption. The literal is added through IParserAccessor, and Label
        ''' handles a lone literal child by storing its text in the Text property, so
        ''' lblSubject.Text reads Subject as if it had been assigned. ApplyStyleSheetSkin runs
        ''' before ID and Visible are set, so skin values go on first and every property assigned
        ''' afterwards overrides them; all builders here keep that order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblSubject() As Label
            Dim ctrl As New Label()
            lblSubject = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblSubject"
            ctrl.Visible = True
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Subject"))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the single-line subject box. It is 800 pixels wide, the same as the editor and
        ''' warning label below it and the width="800" table cell opened by the panel's first
        ''' literal, so the three stack flush in that cell.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtSubject() As TextBox
            Dim ctrl As New TextBox()
            txtSubject = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtSubject"
            ctrl.Height = New Unit(15.0R, UnitType.Pixel)
            ctrl.Width = New Unit(800.0R, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the editor control that follows the subject box. TemplateControl,
        ''' ApplyStyleSheetSkin and ID are reached through DirectCast to the Control base class.
        ''' scriptPath, UseTab and the 800 by 120 pixel size are set on the editor type itself.
        ''' scriptPath holds the relative folder name scripts/, not an application-rooted path.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControloEdit1() As InnovaStudio.WYSIWYGEditor
            Dim ctrl As New InnovaStudio.WYSIWYGEditor()
            oEdit1 = ctrl
            DirectCast(ctrl, Control).TemplateControl = Me
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "oEdit1"
            ctrl.scriptPath = "scripts/"
            ctrl.UseTab = False
            ctrl.Width = New Unit(800.0R, UnitType.Pixel)
            ctrl.Height = New Unit(120.0R, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the validation message shown under the editor. It starts hidden with its text
        ''' already set, so page code only has to set Visible to True to show "Mandatory fields not
        ''' filled!". While Visible is False the label emits no markup at all, so client script
        ''' cannot reveal it; only a server round trip, such as the panel's asynchronous postback,
        ''' can. It is bold, coloured RGB(0, 153, 51) and 800 pixels wide like the subject box.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblCaseWarning() As Label
            Dim ctrl As New Label()
            lblCaseWarning = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseWarning"
            ctrl.Font.Bold = True
            ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 153, 51)
            ctrl.Text = "Mandatory fields not filled!"
            ctrl.Visible = False
            ctrl.Width = New Unit(800.0R, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds an empty named span. It has no text or children here, so it renders as an empty
        ''' &lt;span&gt; until page code fills it at run time. The spanAttachments members numbered
        ''' 0 through 18 elsewhere in the class are built the same bare way and differ only in where
        ''' their builders place them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlspanAttachments() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            spanAttachments = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "spanAttachments"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the first of five action buttons that share a cell and one geometry: 100 by 24
        ''' pixels with an 8-point font. They sit inside the update panel's template, and
        ''' UpdatePanel treats its child controls as triggers by default, so a click posts back
        ''' asynchronously and the panel re-renders. The ampersand in the caption is HTML-encoded
        ''' when it is written into the input's value attribute.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSubmit() As Button
            Dim ctrl As New Button()
            btnSubmit = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnSubmit"
            ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            ctrl.Text = "Save & Exit"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ' The font size comes from an 8-point Unit, so it renders as 8pt rather than a named
            ' size such as Small.
            ctrl.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
            Return ctrl
        End Function

        ''' <summary>
        ''' Second action button, with the shared 100 by 24 pixel, 8-point layout. A click here
        ''' causes the same asynchronous panel postback that the timer raises every 7 seconds, so a
        ''' user can refresh without waiting for the next Tick.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdRefreshCase() As Button
            Dim ctrl As New Button()
            cmdRefreshCase = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdRefreshCase"
            ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            ctrl.Text = "Refresh case"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ctrl.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
            Return ctrl
        End Function

        ''' <summary>
        ''' Third action button. At 16 characters, its caption is the longest of the five, but the
        ''' width stays fixed at 100 pixels like the others, so a longer caption needs Width raised
        ''' here.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdMarkAsComplete() As Button
            Dim ctrl As New Button()
            cmdMarkAsComplete = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdMarkAsComplete"
            ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            ctrl.Text = "Mark As Complete"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ctrl.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
            Return ctrl
        End Function

        ''' <summary>
        ''' Fourth action button, laid out like the other four and rendered between
        ''' cmdMarkAsComplete and cmdDelete.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdReOpen() As Button
            Dim ctrl As New Button()
            cmdReOpen = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdReOpen"
            ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            ctrl.Text = "Re-Open"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ctrl.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
            Return ctrl
        End Function

        ''' <summary>
        ''' Last action button in the row. Its Add call comes immediately before the resource
        ''' literal that separates the buttons from the hidden labels.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdDelete() As Button
            Dim ctrl As New Button()
            cmdDelete = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdDelete"
            ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            ctrl.Text = "Delete"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ctrl.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds a label that never renders. Visible False suppresses its markup, but the control
        ''' stays in the tree, so page code can still read and change Text, and a changed Text
        ''' survives postbacks through view state. It starts with the literal placeholder
        ''' [SessionID], which stays until page code replaces it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblTechnicianEmail() As Label
            Dim ctrl As New Label()
            lblTechnicianEmail = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblTechnicianEmail"
            ctrl.Font.Bold = True
            ctrl.Text = "[SessionID]"
            ctrl.Visible = False
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden label with no initial text, so Text starts as an empty string. Once page code
        ''' assigns a value, it is carried across the panel's postbacks in view state and is still
        ''' never sent to the browser as visible content.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblCaseEntryID() As Label
            Dim ctrl As New Label()
            lblCaseEntryID = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseEntryID"
            ctrl.Visible = False
            Return ctrl
        End Function

        ''' <summary>
        ''' Same hidden pattern as lblCaseEntryID: never rendered, but it keeps a separate value
        ''' under its own member across postbacks.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblSelectedCaseNumber() As Label
            Dim ctrl As New Label()
            lblSelectedCaseNumber = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblSelectedCaseNumber"
            ctrl.Visible = False
            Return ctrl
        End Function

        ''' <summary>
        ''' Last of the four hidden labels in this cell. Like the others it renders nothing and
        ''' keeps any Text assigned by page code in view state.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblTimeOut() As Label
            Dim ctrl As New Label()
            lblTimeOut = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblTimeOut"
            ctrl.Visible = False
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the only cell of TableCase's first row: five action buttons, then the four hidden
        ''' labels, interleaved with literal markup. ColSpan 2 makes it span both columns used by
        ''' later rows. Two widths are emitted, a style attribute of width: 780px and a width="290"
        ''' attribute. When both are present, browsers apply the style value, so the cell renders
        ''' 780 pixels wide.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            cell.ColSpan = 2
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 780px")
            cell.Width = "290"
            Dim submitButton, refreshButton, completeButton, reOpenButton, deleteButton As Button
            Dim technicianEmailLabel, caseEntryIdLabel, selectedCaseNumberLabel, timeOutLabel As Label
            Dim parser As IParserAccessor = cell
            ' Emits 269 characters of static markup starting at offset 20935 in the shared string
            ' resource that FrameworkInitialize registered with SetStringResourcePointer. True
            ' marks the slice as ASCII-only, so it can be written out without character
            ' conversion. The call relies on that pointer already being set, which is why
            ' FrameworkInitialize sets it before building the tree.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20935, 269, True))
            submitButton = __BuildControlbtnSubmit()
            parser.AddParsedSubObject(submitButton)
            ' The whitespace literals between buttons put a line break and indentation between
            ' each pair. In HTML that whitespace collapses to a single space, which becomes the
            ' visible gap between neighbouring buttons.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            refreshButton = __BuildControlcmdRefreshCase()
            parser.AddParsedSubObject(refreshButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            completeButton = __BuildControlcmdMarkAsComplete()
            parser.AddParsedSubObject(completeButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            reOpenButton = __BuildControlcmdReOpen()
            parser.AddParsedSubObject(reOpenButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            deleteButton = __BuildControlcmdDelete()
            parser.AddParsedSubObject(deleteButton)
            ' Offset 21204 is exactly 20935 + 269, where the block above ended. Every resource
            ' offset in this class continues the chain the same way, each block starting where
            ' another ends; for example, 21204 + 317 = 21521, the next offset used. Together the
            ' offsets and lengths form one contiguous span of the shared resource, so changing one
            ' length without the others would misplace every block after it.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21204, 317, True))
            technicianEmailLabel = __BuildControllblTechnicianEmail()
            parser.AddParsedSubObject(technicianEmailLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            caseEntryIdLabel = __BuildControllblCaseEntryID()
            parser.AddParsedSubObject(caseEntryIdLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            selectedCaseNumberLabel = __BuildControllblSelectedCaseNumber()
            parser.AddParsedSubObject(selectedCaseNumberLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            timeOutLabel = __BuildControllblTimeOut()
            parser.AddParsedSubObject(timeOutLabel)
            ' This literal closes the cell, then a </tr> and a </table> whose opening tags came
            ' from markup emitted earlier in this cell. The HTML table formed by literals is
            ' independent of the HtmlTableCell objects, so any literal that is added, removed or
            ' reordered must keep its opening and closing tags paired, or the rendered nesting
            ' breaks.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </table>" & vbCrLf & "                                          "))
            Return cell
        End Function

        ''' <summary>
        ''' Cell-filler Subs receive a row's Cells collection and add each cell in left-to-right
        ''' order. Add parents the cell to the row, so it renders in that position. This row has a
        ''' single cell.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As HtmlTableCellCollection)
            Dim cell As HtmlTableCell = __BuildControl__control6()
            __ctrl.Add(cell)
        End Sub

        ''' <summary>
        ''' Row builders create the HtmlTableRow and pass its Cells collection to a filler Sub
        ''' instead of building cells inline. This row is the first of the eight that
        ''' __BuildControl__control3 adds to TableCase, so the action buttons render at the top of
        ''' the case table.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlTableRow
            Dim row As New HtmlTableRow()
            __BuildControl__control5(row.Cells)
            Return row
        End Function

        ''' <summary>
        ''' Builds a read-only display box. With ReadOnly True the browser renders it as
        ''' non-editable, and on postback the TextBox ignores whatever value is posted, so its Text
        ''' always reflects what page code set and view state preserved. The 200 by 18 pixel size,
        ''' groove border and RGB(255, 255, 204) background are shared with txtCreatedBy,
        ''' txtLastModified and txtDateClosed.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDateCreated() As TextBox
            Dim ctrl As New TextBox()
            txtDateCreated = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtDateCreated"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18.0R, UnitType.Pixel)
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(200.0R, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Read-only box for the case author, with the same settings as txtDateCreated so the two
        ''' read-only boxes in this cell render at the same size and in the same colours.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCreatedBy() As TextBox
            Dim ctrl As New TextBox()
            txtCreatedBy = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCreatedBy"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18.0R, UnitType.Pixel)
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(200.0R, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds a large bold caption placed above the case number. Its content, #, is a literal
        ''' child that Label converts into Text, so the label shows # until page code assigns
        ''' another value. Overline is explicitly False, so no overline decoration is rendered.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblCaseType() As Label
            Dim ctrl As New Label()
            lblCaseType = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseType"
            ctrl.Font.Bold = True
            ctrl.Font.Overline = False
            ctrl.Font.Size = FontUnit.Large
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("#"))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the case-number display at XXLarge, the largest font size on the page. Like
        ''' lblCaseType, it takes # as its Text from the literal child and keeps showing # until
        ''' page code sets a value.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblCaseNumber() As Label
            Dim ctrl As New Label()
            lblCaseNumber = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseNumber"
            ctrl.Font.Bold = True
            ctrl.Font.Overline = False
            ctrl.Font.Size = FontUnit.XXLarge
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("#"))
            Return ctrl
        End Function

        ''' <summary>
        ''' Third read-only box in the cell, with the same size and colours as the others. Any value
        ''' a browser posts for it is ignored, just as for txtDateCreated.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtLastModified() As TextBox
            Dim ctrl As New TextBox()
            txtLastModified = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtLastModified"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18.0R, UnitType.Pixel)
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(200.0R, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Bare span placed right before lblOrigin. No skin is applied to it, and it renders as an
        ''' empty &lt;span&gt; until page code fills it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlspanAttachments2() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            spanAttachments2 = ctrl
            ctrl.ID = "spanAttachments2"
            Return ctrl
        End Function

        ''' <summary>
        ''' Caption for the origin drop-down. It is set through Text instead of a literal child,
        ''' which for a Label ends in the same Text value.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblOrigin() As Label
            Dim ctrl As New Label()
            lblOrigin = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblOrigin"
            ctrl.Text = "Origin"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the origin drop-down with no static items and no AutoPostBack. Its choices have
        ''' to be added by page code at run time, and a changed selection only reaches the server
        ''' with the next postback raised by another control or by the timer.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlddlOrigin() As DropDownList
            Dim ctrl As New DropDownList()
            ddlOrigin = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddlOrigin"
            ctrl.Height = New Unit(22.0R, UnitType.Pixel)
            ctrl.Width = New Unit(205.0R, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Caption for the closed-date box, set through Text like lblOrigin.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblClosedDate() As Label
            Dim ctrl As New Label()
            lblClosedDate = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblClosedDate"
            ctrl.Text = "Date Closed"
            Return ctrl
        End Function

        ''' <summary>
        ''' Fourth read-only box, configured exactly like txtDateCreated; the server ignores any
        ''' value a browser posts for it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDateClosed() As TextBox
            Dim ctrl As New TextBox()
            txtDateClosed = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtDateClosed"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18.0R, UnitType.Pixel)
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(200.0R, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the only cell of TableCase's second row. It holds the creation date and author,
        ''' then (through literal markup) a centred column three rows tall with case type and
        ''' number, then last-modified, origin and closed-date fields. The literals between controls
        ''' open and close &lt;td&gt; and &lt;tr&gt; elements of a nested table, so the order of
        ''' these Add calls decides which visual column each field lands in.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            cell.ColSpan = 2
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 780px")
            cell.Width = "290"
            Dim dateCreatedBox, dateClosedBox, createdByBox As TextBox
            Dim caseTypeLabel, caseNumberLabel As Label
            Dim lastModifiedBox As TextBox
            Dim attachmentsSpan As HtmlGenericControl
            Dim originLabel As Label
            Dim originList As DropDownList
            Dim closedDateLabel As Label
            Dim parser As IParserAccessor = cell
            ' Emits 455 characters of static markup from offset 21521, which begins where the
            ' previous block ended (21204 + 317 = 21521).
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21521, 455, True))
            dateCreatedBox = __BuildControltxtDateCreated()
            parser.AddParsedSubObject(dateCreatedBox)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21976, 335, True))
            createdByBox = __BuildControltxtCreatedBy()
            parser.AddParsedSubObject(createdByBox)
            ' This literal closes the current nested cell and opens a centred cell with
            ' rowspan="3", so the case type and number placed next sit in a column three rows tall
            ' beside the date fields.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td align=""center"" rowspan=""3"" valign=""top"">" & vbCrLf & "                                                        "))
            caseTypeLabel = __BuildControllblCaseType()
            parser.AddParsedSubObject(caseTypeLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <br />" & vbCrLf & "                                                        Case Number<br />" & vbCrLf & "                                                        "))
            caseNumberLabel = __BuildControllblCaseNumber()
            parser.AddParsedSubObject(caseNumberLabel)
            ' Emits 509 characters from offset 22311, which is where the block at 21976 ends
            ' (21976 + 335 = 22311).
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22311, 509, True))
            lastModifiedBox = __BuildControltxtLastModified()
            parser.AddParsedSubObject(lastModifiedBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td align=""right"" >" & vbCrLf & "                                                        "))
            attachmentsSpan = __BuildControlspanAttachments2()
            parser.AddParsedSubObject(attachmentsSpan)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            originLabel = __BuildControllblOrigin()
            parser.AddParsedSubObject(originLabel)
            ' The cell opened here is width="224px" and holds ddlOrigin. The same 224-pixel cell
            ' is opened again before txtDateClosed, so the two inputs get matching columns.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width= ""224px"">" & vbCrLf & "                                                        "))
            originList = __BuildControlddlOrigin()
            parser.AddParsedSubObject(originList)
            ' Emits 571 characters from offset 22820 (22311 + 509 = 22820), between the origin
            ' list and the closed-date caption.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22820, 571, True))
            closedDateLabel = __BuildControllblClosedDate()
            parser.AddParsedSubObject(closedDateLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width= ""224px"">" & vbCrLf & "                                                        "))
            dateClosedBox = __BuildControltxtDateClosed()
            parser.AddParsedSubObject(dateClosedBox)
            ' Closes the last nested cell, its row and the nested table, pairing with opening tags
            ' emitted by earlier literals in this cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
            Return cell
        End Function

        ''' <summary>
        ''' Adds the single cell of TableCase's second row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As HtmlTableCellCollection)
            Dim cell As HtmlTableCell = __BuildControl__control9()
            __ctrl.Add(cell)
        End Sub

        ''' <summary>
        ''' Second row of TableCase, added right after the action-button row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlTableRow
            Dim row As New HtmlTableRow()
            __BuildControl__control8(row.Cells)
            Return row
        End Function


    ''' <summary>
    ''' Builds the link shown beside the Caller Information heading. LinkButton treats a lone
    ''' literal child the way Label does and stores it as Text, so linkButtonCaller.Text is [hide].
    ''' The link posts back through client script, and that postback is asynchronous because the
    ''' link sits in the panel's template. The My Fields, Problem, Technicians, Due Date, Time
    ''' Spent, Email History, Other Cases and Notes links are built the same way.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllinkButtonCaller() As LinkButton
        Dim ctrl As New LinkButton()
        linkButtonCaller = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "linkButtonCaller"
        ctrl.Font.Bold = True
        ctrl.Font.Size = FontUnit.XSmall
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("[hide]"))
        Return ctrl
    End Function

    ''' <summary>
    ''' Right-aligned caption cell for the caller-type row. Its text is a plain literal, not a
    ''' Label, so no member exists through which page code could change it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control16() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Align = "right"
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            New/Existing"))
        Return cell
    End Function

    ''' <summary>
    ''' Spacer cell holding only &amp;nbsp;, which keeps the narrow middle column from collapsing.
    ''' Every TableCaller row has one in this position.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control17() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    ''' <summary>
    ''' A ListItem with Text but no Value reports its Text as its Value, so choosing this entry
    ''' posts back the value Existing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control20() As ListItem
        Dim item As New ListItem()
        item.Text = "Existing"
        Return item
    End Function

    ''' <summary>
    ''' As with the Existing item, no Value is set, so New is both the displayed text and the posted
    ''' value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control21() As ListItem
        Dim item As New ListItem()
        item.Text = "New"
        Return item
    End Function

    ''' <summary>
    ''' Adds Existing before New, so Existing has index 0. A DropDownList with no explicit selection
    ''' selects its first item, so Existing is what shows and posts on first render.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control19(ByVal __ctrl As ListItemCollection)
        Dim existingItem As ListItem = __BuildControl__control20()
        __ctrl.Add(existingItem)
        Dim newItem As ListItem = __BuildControl__control21()
        __ctrl.Add(newItem)
    End Sub

    ''' <summary>
    ''' Builds the caller-type selector. AutoPostBack True makes a change of choice post back at
    ''' once, asynchronously because the list lives in the panel's template, so page code can
    ''' respond to the switch between Existing and New straight away. The two items are added after
    ''' the size properties, through __BuildControl__control19.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlddlCaller() As DropDownList
        Dim ctrl As New DropDownList()
        ddlCaller = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlCaller"
        ctrl.AutoPostBack = True
        ctrl.Height = New Unit(22.0R, UnitType.Pixel)
        ctrl.Width = New Unit(205.0R, UnitType.Pixel)
        __BuildControl__control19(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' Input cell of the caller-type row. It carries the styleData CSS class, which every input
    ''' cell in TableCaller uses.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control18() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim dropDown As DropDownList
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        dropDown = __BuildControlddlCaller()
        parser.AddParsedSubObject(dropDown)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Return cell
    End Function

    ''' <summary>
    ''' Fills a caller row with the three-cell layout that every TableCaller row follows: caption
    ''' cell, &amp;nbsp; spacer, then a styleData input cell. The rows for the other caller fields
    ''' repeat this shape with their own builders.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control15(ByVal __ctrl As HtmlTableCellCollection)
        Dim labelCell As HtmlTableCell = __BuildControl__control16()
        __ctrl.Add(labelCell)
        Dim spacerCell As HtmlTableCell = __BuildControl__control17()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = __BuildControl__control18()
        __ctrl.Add(dataCell)
    End Sub

    ''' <summary>
    ''' First of the nine rows that __BuildControl__control13 adds to TableCaller.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control14() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control15(row.Cells)
        Return row
    End Function

    ''' <summary>
    ''' Caption for the list of existing caller emails. The free-text box in the next row has its
    ''' own Email caption, lblCallerEmailNew, so each row's caption can be shown or hidden
    ''' separately.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblCallerEmailExisting() As Label
        Dim ctrl As New Label()
        lblCallerEmailExisting = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblCallerEmailExisting"
        ctrl.Text = "Email"
        Return ctrl
    End Function

    ''' <summary>
    ''' Caption cell for the existing-email row. The trailing literal adds a &lt;br /&gt; after the
    ''' caption, which adds an extra line of height below it inside the right-aligned cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control24() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Align = "right"
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        lbl = __BuildControllblCallerEmailExisting()
        parser.AddParsedSubObject(lbl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <br />" & vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control25() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    ''' <summary>
    ''' Builds the list of existing caller emails. With AppendDataBoundItems True, data binding
    ''' appends items after any already in Items instead of replacing them, so binding again without
    ''' first clearing Items adds the same entries a second time. AutoPostBack True posts each
    ''' change back asynchronously within the panel.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlddlCallerEmail() As DropDownList
        Dim ctrl As New DropDownList()
        ddlCallerEmail = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlCallerEmail"
        ctrl.AppendDataBoundItems = True
        ctrl.AutoPostBack = True
        ctrl.Height = New Unit(22.0R, UnitType.Pixel)
        ctrl.Width = New Unit(205.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control26() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim dropDown As DropDownList
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        dropDown = __BuildControlddlCallerEmail()
        parser.AddParsedSubObject(dropDown)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Return cell
    End Function

    ''' <summary>
    ''' Three cells of the existing-email row, in the usual caption, spacer, input order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control23(ByVal __ctrl As HtmlTableCellCollection)
        Dim labelCell As HtmlTableCell = __BuildControl__control24()
        __ctrl.Add(labelCell)
        Dim spacerCell As HtmlTableCell = __BuildControl__control25()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = __BuildControl__control26()
        __ctrl.Add(dataCell)
    End Sub

    ''' <summary>
    ''' Second caller row: pick an existing caller's email.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control22() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control23(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblCallerEmailNew() As Label
        Dim ctrl As New Label()
        lblCallerEmailNew = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblCallerEmailNew"
        ctrl.Text = "Email"
        Return ctrl
    End Function

    ''' <summary>
    ''' Caption cell of the new-email row. It has the same shape as the existing-email caption cell,
    ''' including the trailing &lt;br /&gt;.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control29() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Align = "right"
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        lbl = __BuildControllblCallerEmailNew()
        parser.AddParsedSubObject(lbl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <br />" & vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control30() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    ''' <summary>
    ''' Free-text email box, 200 by 18 pixels like the other caller text boxes. The browser posts
    ''' whatever is typed, and it arrives unchanged in Text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerEmail() As TextBox
        Dim ctrl As New TextBox()
        txtCallerEmail = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtCallerEmail"
        ctrl.Height = New Unit(18.0R, UnitType.Pixel)
        ctrl.Width = New Unit(200.0R, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' Input cell for txtCallerEmail. The two literals open &lt;font face="Verdana" size="2"&gt;
    ''' before the box and close &lt;/font&gt; after it, so they have to stay paired. Each caller
    ''' text-box cell in TableCaller uses the same wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control31() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim txt As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                            "))
        txt = __BuildControltxtCallerEmail()
        parser.AddParsedSubObject(txt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </font>" & vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control28(ByVal __ctrl As HtmlTableCellCollection)
        Dim labelCell As HtmlTableCell = __BuildControl__control29()
        __ctrl.Add(labelCell)
        Dim spacerCell As HtmlTableCell = __BuildControl__control30()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = __BuildControl__control31()
        __ctrl.Add(dataCell)
    End Sub

    ''' <summary>
    ''' Third caller row: type a new email.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control27() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control28(row.Cells)
        Return row
    End Function

    ''' <summary>
    ''' Named span placed before the Name caption in the fourth caller row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlspanAttachments3() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        spanAttachments3 = ctrl
        ctrl.ID = "spanAttachments3"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblName() As Label
        Dim ctrl As New Label()
        lblName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblName"
        ctrl.Text = "Name"
        Return ctrl
    End Function

    ''' <summary>
    ''' Caption cell for the name row: span, caption, then 293 characters of static markup from
    ''' offset 23391, where other caption cells end with a whitespace literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control34() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Align = "right"
        Dim span As HtmlGenericControl
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        span = __BuildControlspanAttachments3()
        parser.AddParsedSubObject(span)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        lbl = __BuildControllblName()
        parser.AddParsedSubObject(lbl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23391, 293, True))
        Return cell
    End Function

    ''' <summary>
    ''' Spacer cell for the name row. It holds two &amp;nbsp; entities, one more than the spacers in
    ''' the other caller rows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control35() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;&nbsp;"))
        Return cell
    End Function

    ''' <summary>
    ''' Caller name box, 200 by 18 pixels. Unlike the read-only boxes it has no background colour,
    ''' so it shows whatever the skin or browser default gives it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerName() As TextBox
        Dim ctrl As New TextBox()
        txtCallerName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtCallerName"
        ctrl.Height = New Unit(18.0R, UnitType.Pixel)
        ctrl.Width = New Unit(200.0R, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' Input cell for the name box, inside the Verdana font wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control36() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim txt As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                            "))
        txt = __BuildControltxtCallerName()
        parser.AddParsedSubObject(txt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </font>" & vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control33(ByVal __ctrl As HtmlTableCellCollection)
        Dim labelCell As HtmlTableCell = __BuildControl__control34()
        __ctrl.Add(labelCell)
        Dim spacerCell As HtmlTableCell = __BuildControl__control35()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = __BuildControl__control36()
        __ctrl.Add(dataCell)
    End Sub

    ''' <summary>
    ''' Fourth caller row: name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control32() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control33(row.Cells)
        Return row
    End Function

    ''' <summary>
    ''' Named span placed before the Address caption.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlspanAttachments4() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        spanAttachments4 = ctrl
        ctrl.ID = "spanAttachments4"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblAddress() As Label
        Dim ctrl As New Label()
        lblAddress = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblAddress"
        ctrl.Text = "Address"
        Return ctrl
    End Function

    ''' <summary>
    ''' Caption cell for the address row: span, caption, then a closing whitespace literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control39() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Align = "right"
        Dim span As HtmlGenericControl
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        span = __BuildControlspanAttachments4()
        parser.AddParsedSubObject(span)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        lbl = __BuildControllblAddress()
        parser.AddParsedSubObject(lbl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control40() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    ''' <summary>
    ''' Builds the address box. TextMode MultiLine renders a &lt;textarea&gt;, and the 70-pixel
    ''' height gives it several visible lines. Browsers post typed line breaks as carriage-return
    ''' line-feed pairs, so Text contains them as well.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerAddress() As TextBox
        Dim ctrl As New TextBox()
        txtCallerAddress = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtCallerAddress"
        ctrl.Height = New Unit(70.0R, UnitType.Pixel)
        ctrl.TextMode = TextBoxMode.MultiLine
        ctrl.Width = New Unit(200.0R, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' Input cell for the address box, inside the font wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control41() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim txt As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                            "))
        txt = __BuildControltxtCallerAddress()
        parser.AddParsedSubObject(txt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </font>" & vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control38(ByVal __ctrl As HtmlTableCellCollection)
        Dim labelCell As HtmlTableCell = __BuildControl__control39()
        __ctrl.Add(labelCell)
        Dim spacerCell As HtmlTableCell = __BuildControl__control40()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = __BuildControl__control41()
        __ctrl.Add(dataCell)
    End Sub

    ''' <summary>
    ''' Fifth caller row: address.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control37() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control38(row.Cells)
        Return row
    End Function

    ''' <summary>
    ''' Named span placed before the Phone caption.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlspanAttachments5() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        spanAttachments5 = ctrl
        ctrl.ID = "spanAttachments5"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblPhone() As Label
        Dim ctrl As New Label()
        lblPhone = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblPhone"
        ctrl.Text = "Phone"
        Return ctrl
    End Function

    ''' <summary>
    ''' Caption cell for the phone row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control44() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Align = "right"
        Dim span As HtmlGenericControl
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        span = __BuildControlspanAttachments5()
        parser.AddParsedSubObject(span)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        lbl = __BuildControllblPhone()
        parser.AddParsedSubObject(lbl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control45() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    ''' <summary>
    ''' Phone box, 200 by 18 pixels. Nothing limits the characters accepted, so whatever is typed
    ''' arrives in Text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerPhone() As TextBox
        Dim ctrl As New TextBox()
        txtCallerPhone = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtCallerPhone"
        ctrl.Height = New Unit(18.0R, UnitType.Pixel)
        ctrl.Width = New Unit(200.0R, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' Input cell for the phone box, inside the font wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control46() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim txt As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                            "))
        txt = __BuildControltxtCallerPhone()
        parser.AddParsedSubObject(txt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </font>" & vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control43(ByVal __ctrl As HtmlTableCellCollection)
        Dim labelCell As HtmlTableCell = __BuildControl__control44()
        __ctrl.Add(labelCell)
        Dim spacerCell As HtmlTableCell = __BuildControl__control45()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = __BuildControl__control46()
        __ctrl.Add(dataCell)
    End Sub

    ''' <summary>
    ''' Sixth caller row: phone.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control42() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control43(row.Cells)
        Return row
    End Function

    ''' <summary>
    ''' Builds the span that __BuildControl__control49 places before the Mobile caption. This
    ''' builder sits here, apart from the other mobile-row builders, but only the order of calls in
    ''' __BuildControl__control49 decides where it renders.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlspanAttachments6() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        spanAttachments6 = ctrl
        ctrl.ID = "spanAttachments6"
        Return ctrl
    End Function

    ''' <summary>
    ''' Caption for custom field 4, text My Field4. The ten custom-field captions share one pattern:
    ''' the text My FieldN, a label in the first cell of its TableMyFields row. Page code can
    ''' retitle a field by setting that member's Text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMyField4() As System.Web.UI.WebControls.Label

        Dim ctrl As System.Web.UI.WebControls.Label

        ctrl = New System.Web.UI.WebControls.Label

        Me.lblMyField4 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "lblMyField4"
        ctrl.Text = "My Field4"

        Return ctrl

    End Function

    ''' <summary>
    ''' Caption cell for field 4. Its leading literal has no &amp;nbsp;, unlike the caption cells of
    ''' fields 3 and 7 to 10, so this caption starts flush at the cell's left edge.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control80() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        Dim tmp As System.Web.UI.WebControls.Label

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        tmp = Me.__BuildControllblMyField4()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    ''' <summary>
    ''' Narrow spacer cell: 26 pixels high, 6 pixels wide, right-aligned, holding &amp;nbsp;. Every
    ''' custom-field row has the same spacer, and its 26-pixel height sets the row's minimum height.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control81() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        ctrl.Height = "26px"
        ctrl.Align = "right"
        ctrl.Width = "6px"
        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        &nbsp;"))

        Return ctrl

    End Function

    ''' <summary>
    ''' Drop-down for custom field 4, with no items and no AutoPostBack, so its choices come from
    ''' page code. Fields 4 to 6 use drop-downs and fields 1 to 3 and 7 to 10 use text boxes. Its
    ''' height of 24 pixels is 2 pixels taller than most drop-downs on the page.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlddlMyField4() As System.Web.UI.WebControls.DropDownList

        Dim ctrl As System.Web.UI.WebControls.DropDownList

        ctrl = New System.Web.UI.WebControls.DropDownList

        Me.ddlMyField4 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "ddlMyField4"
        ctrl.Height = New System.Web.UI.WebControls.Unit(24.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New System.Web.UI.WebControls.Unit(205.0R, System.Web.UI.WebControls.UnitType.Pixel)

        Return ctrl

    End Function

    ''' <summary>
    ''' Input cell for field 4, with the styleData class. The drop-down is not wrapped in a font
    ''' tag, unlike the caller text boxes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control82() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "styleData")

        Dim tmp As System.Web.UI.WebControls.DropDownList

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        tmp = Me.__BuildControlddlMyField4()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    ''' <summary>
    ''' Cells of custom-field row 4, in caption, spacer, input order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control79(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = Me.__BuildControl__control80()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control81()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control82()
        __ctrl.Add(ctrl)

    End Sub

    ''' <summary>
    ''' Fourth custom-field row, added in fourth position by __BuildControl__control62.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control78() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control79(ctrl.Cells)

        Return ctrl

    End Function

    ''' <summary>
    ''' Caption for custom field 5, following the My FieldN pattern.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMyField5() As System.Web.UI.WebControls.Label

        Dim ctrl As System.Web.UI.WebControls.Label

        ctrl = New System.Web.UI.WebControls.Label

        Me.lblMyField5 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "lblMyField5"
        ctrl.Text = "My Field5"

        Return ctrl

    End Function

    ''' <summary>
    ''' Caption cell for field 5; like field 4, it has no leading &amp;nbsp;.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control85() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        Dim tmp As System.Web.UI.WebControls.Label

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        tmp = Me.__BuildControllblMyField5()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control86() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        ctrl.Height = "26px"
        ctrl.Align = "right"
        ctrl.Width = "6px"
        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        &nbsp;"))

        Return ctrl

    End Function

    ''' <summary>
    ''' Drop-down for field 5, set up exactly like the field 4 drop-down: empty, 205 by 24 pixels,
    ''' no AutoPostBack.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlddlMyField5() As System.Web.UI.WebControls.DropDownList

        Dim ctrl As System.Web.UI.WebControls.DropDownList

        ctrl = New System.Web.UI.WebControls.DropDownList

        Me.ddlMyField5 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "ddlMyField5"
        ctrl.Height = New System.Web.UI.WebControls.Unit(24.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New System.Web.UI.WebControls.Unit(205.0R, System.Web.UI.WebControls.UnitType.Pixel)

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control87() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "styleData")

        Dim tmp As System.Web.UI.WebControls.DropDownList

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        tmp = Me.__BuildControlddlMyField5()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    ''' <summary>
    ''' Cells of custom-field row 5.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control84(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = Me.__BuildControl__control85()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control86()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control87()
        __ctrl.Add(ctrl)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control83() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control84(ctrl.Cells)

        Return ctrl

    End Function

    ''' <summary>
    ''' Caption for custom field 6.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMyField6() As System.Web.UI.WebControls.Label

        Dim ctrl As System.Web.UI.WebControls.Label

        ctrl = New System.Web.UI.WebControls.Label

        Me.lblMyField6 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "lblMyField6"
        ctrl.Text = "My Field6"

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control90() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        Dim tmp As System.Web.UI.WebControls.Label

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        tmp = Me.__BuildControllblMyField6()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control91() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        ctrl.Height = "26px"
        ctrl.Align = "right"
        ctrl.Width = "6px"
        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        &nbsp;"))

        Return ctrl

    End Function

    ''' <summary>
    ''' Drop-down for field 6, the last of the three drop-down fields; the fields after it use text
    ''' boxes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlddlMyField6() As System.Web.UI.WebControls.DropDownList

        Dim ctrl As System.Web.UI.WebControls.DropDownList

        ctrl = New System.Web.UI.WebControls.DropDownList

        Me.ddlMyField6 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "ddlMyField6"
        ctrl.Height = New System.Web.UI.WebControls.Unit(24.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New System.Web.UI.WebControls.Unit(205.0R, System.Web.UI.WebControls.UnitType.Pixel)

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control92() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "styleData")

        Dim tmp As System.Web.UI.WebControls.DropDownList

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        tmp = Me.__BuildControlddlMyField6()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    ''' <summary>
    ''' Cells of custom-field row 6.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control89(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = Me.__BuildControl__control90()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control91()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control92()
        __ctrl.Add(ctrl)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control88() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control89(ctrl.Cells)

        Return ctrl

    End Function

    ''' <summary>
    ''' Caption for custom field 7, the first of the four text-box fields that close the table.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMyField7() As System.Web.UI.WebControls.Label

        Dim ctrl As System.Web.UI.WebControls.Label

        ctrl = New System.Web.UI.WebControls.Label

        Me.lblMyField7 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "lblMyField7"
        ctrl.Text = "My Field7"

        Return ctrl

    End Function

    ''' <summary>
    ''' Caption cell for field 7. Its leading literal includes &amp;nbsp;, which indents the caption
    ''' by one space compared with fields 4 to 6.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control95() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        Dim tmp As System.Web.UI.WebControls.Label

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        &nbsp;"))
        tmp = Me.__BuildControllblMyField7()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control96() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        ctrl.Height = "26px"
        ctrl.Align = "right"
        ctrl.Width = "6px"
        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        &nbsp;"))

        Return ctrl

    End Function

    ''' <summary>
    ''' Text box for field 7, 200 by 18 pixels, the same size as the caller text boxes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtMyField7() As System.Web.UI.WebControls.TextBox

        Dim ctrl As System.Web.UI.WebControls.TextBox

        ctrl = New System.Web.UI.WebControls.TextBox

        Me.txtMyField7 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "txtMyField7"
        ctrl.Height = New System.Web.UI.WebControls.Unit(18.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New System.Web.UI.WebControls.Unit(200.0R, System.Web.UI.WebControls.UnitType.Pixel)

        Return ctrl

    End Function

    ''' <summary>
    ''' Input cell for field 7. Unlike the caller input cells, it has no Verdana font wrapper, so
    ''' the text box keeps its skin or default font.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control97() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "styleData")

        Dim tmp As System.Web.UI.WebControls.TextBox

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        tmp = Me.__BuildControltxtMyField7()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    ''' <summary>
    ''' Cells of custom-field row 7.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control94(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = Me.__BuildControl__control95()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control96()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control97()
        __ctrl.Add(ctrl)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control93() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control94(ctrl.Cells)

        Return ctrl

    End Function

    ''' <summary>
    ''' Caption for custom field 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMyField8() As System.Web.UI.WebControls.Label

        Dim ctrl As System.Web.UI.WebControls.Label

        ctrl = New System.Web.UI.WebControls.Label

        Me.lblMyField8 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "lblMyField8"
        ctrl.Text = "My Field8"

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control100() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        Dim tmp As System.Web.UI.WebControls.Label

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        &nbsp;"))
        tmp = Me.__BuildControllblMyField8()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control101() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        ctrl.Height = "26px"
        ctrl.Align = "right"
        ctrl.Width = "6px"
        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        &nbsp;"))

        Return ctrl

    End Function

    ''' <summary>
    ''' Text box for field 8, the same size as field 7.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtMyField8() As System.Web.UI.WebControls.TextBox

        Dim ctrl As System.Web.UI.WebControls.TextBox

        ctrl = New System.Web.UI.WebControls.TextBox

        Me.txtMyField8 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "txtMyField8"
        ctrl.Height = New System.Web.UI.WebControls.Unit(18.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New System.Web.UI.WebControls.Unit(200.0R, System.Web.UI.WebControls.UnitType.Pixel)

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control102() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "styleData")

        Dim tmp As System.Web.UI.WebControls.TextBox

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        tmp = Me.__BuildControltxtMyField8()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    ''' <summary>
    ''' Cells of custom-field row 8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control99(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = Me.__BuildControl__control100()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control101()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control102()
        __ctrl.Add(ctrl)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control98() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control99(ctrl.Cells)

        Return ctrl

    End Function

    ''' <summary>
    ''' Caption for custom field 9.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMyField9() As System.Web.UI.WebControls.Label

        Dim ctrl As System.Web.UI.WebControls.Label

        ctrl = New System.Web.UI.WebControls.Label

        Me.lblMyField9 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "lblMyField9"
        ctrl.Text = "My Field9"

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control105() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        Dim tmp As System.Web.UI.WebControls.Label

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        &nbsp;"))
        tmp = Me.__BuildControllblMyField9()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control106() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        ctrl.Height = "26px"
        ctrl.Align = "right"
        ctrl.Width = "6px"
        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        &nbsp;"))

        Return ctrl

    End Function

    ''' <summary>
    ''' Text box for field 9.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtMyField9() As System.Web.UI.WebControls.TextBox

        Dim ctrl As System.Web.UI.WebControls.TextBox

        ctrl = New System.Web.UI.WebControls.TextBox

        Me.txtMyField9 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "txtMyField9"
        ctrl.Height = New System.Web.UI.WebControls.Unit(18.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New System.Web.UI.WebControls.Unit(200.0R, System.Web.UI.WebControls.UnitType.Pixel)

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control107() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "styleData")

        Dim tmp As System.Web.UI.WebControls.TextBox

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        tmp = Me.__BuildControltxtMyField9()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    ''' <summary>
    ''' Cells of custom-field row 9.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control104(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = Me.__BuildControl__control105()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control106()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control107()
        __ctrl.Add(ctrl)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control103() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control104(ctrl.Cells)

        Return ctrl

    End Function

    ''' <summary>
    ''' Caption for custom field 10, the last custom field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMyField10() As System.Web.UI.WebControls.Label

        Dim ctrl As System.Web.UI.WebControls.Label

        ctrl = New System.Web.UI.WebControls.Label

        Me.lblMyField10 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "lblMyField10"
        ctrl.Text = "My Field10"

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control110() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        Dim tmp As System.Web.UI.WebControls.Label

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        &nbsp;"))
        tmp = Me.__BuildControllblMyField10()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control111() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        ctrl.Height = "26px"
        ctrl.Align = "right"
        ctrl.Width = "6px"
        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        &nbsp;"))

        Return ctrl

    End Function

    ''' <summary>
    ''' Text box for field 10.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtMyField10() As System.Web.UI.WebControls.TextBox

        Dim ctrl As System.Web.UI.WebControls.TextBox

        ctrl = New System.Web.UI.WebControls.TextBox

        Me.txtMyField10 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "txtMyField10"
        ctrl.Height = New System.Web.UI.WebControls.Unit(18.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New System.Web.UI.WebControls.Unit(200.0R, System.Web.UI.WebControls.UnitType.Pixel)

        Return ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control112() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "styleData")

        Dim tmp As System.Web.UI.WebControls.TextBox

        Dim parser As System.Web.UI.IParserAccessor = ctrl

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        tmp = Me.__BuildControltxtMyField10()
        parser.AddParsedSubObject(tmp)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

        Return ctrl

    End Function

    ''' <summary>
    ''' Cells of custom-field row 10.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control109(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ctrl = Me.__BuildControl__control110()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control111()
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control112()
        __ctrl.Add(ctrl)

    End Sub


    '''<summary>
    '''__BuildControl__control108 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control108() As System.Web.UI.HtmlControls.HtmlTableRow

        ' Last custom-field row, field 10, built the same way as the others.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control109(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control62 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control62(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableRowCollection)

        ' Adds the ten custom-field rows in field order 1 to 10. The builders are spread through
        ' the class and their numbers do not follow field order, so the order of these Add calls,
        ' not declaration order, sets the visual order.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl1 = Me.__BuildControl__control63()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl2 = Me.__BuildControl__control68()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl3 = Me.__BuildControl__control73()
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl4 = Me.__BuildControl__control78()
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl5 = Me.__BuildControl__control83()
        __ctrl.Add(__ctrl5)
        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl6 = Me.__BuildControl__control88()
        __ctrl.Add(__ctrl6)
        Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl7 = Me.__BuildControl__control93()
        __ctrl.Add(__ctrl7)
        Dim __ctrl8 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl8 = Me.__BuildControl__control98()
        __ctrl.Add(__ctrl8)
        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl9 = Me.__BuildControl__control103()
        __ctrl.Add(__ctrl9)
        Dim __ctrl10 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl10 = Me.__BuildControl__control108()
        __ctrl.Add(__ctrl10)
    End Sub

    '''<summary>
    '''Builds the control tree for control 'TableMyFields'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTableMyFields() As System.Web.UI.HtmlControls.HtmlTable

        ' Table of custom fields, placed under the My Fields heading. Border, cell padding and
        ' cell spacing are all 0, and the width is 300, the same as TableCaller, so the two tables
        ' line up one above the other. Page code can hide or show the whole group through this
        ' member.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTable

        __ctrl = New System.Web.UI.HtmlControls.HtmlTable()
        Me.TableMyFields = __ctrl

        __ctrl.ID = "TableMyFields"
        __ctrl.Border = 0
        __ctrl.CellPadding = 0
        __ctrl.CellSpacing = 0
        __ctrl.Width = "300"

        Me.__BuildControl__control62(__ctrl.Rows)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control12 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control12() As System.Web.UI.HtmlControls.HtmlTableCell

        ' Left cell of TableCase's third row, top-aligned and 290 wide. It holds the Caller
        ' Information heading with linkButtonCaller, then TableCaller, then resource markup around
        ' linkButtonMyFields, an <hr> and TableMyFields. VAlign top keeps its top edge level with
        ' the Problem Details cell that __BuildControl__control11 places beside it.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __parser = __ctrl

        __ctrl.VAlign = "top"
        __ctrl.Width = "290"

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <b><span class=""styleSubHeading"">Caller Information</span>&nbsp;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
        Dim __ctrl2 As LinkButton
        __ctrl2 = Me.__BuildControllinkButtonCaller()
        __parser.AddParsedSubObject(__ctrl2)
        ' Emits 290 characters from offset 23684, where the block used in the name row ended
        ' (23391 + 293 = 23684).
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23684, 290, True))
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlTable
        __ctrl3 = Me.__BuildControlTableCaller()
        __parser.AddParsedSubObject(__ctrl3)
        ' Emits 426 characters from offset 23974 (23684 + 290), ahead of linkButtonMyFields.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23974, 426, True))
        Dim __ctrl4 As LinkButton
        __ctrl4 = Me.__BuildControllinkButtonMyFields()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            </b>&nbsp;<hr style=""width: 295px"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlTable
        __ctrl5 = Me.__BuildControlTableMyFields()
        __parser.AddParsedSubObject(__ctrl5)
        ' Emits 394 characters from offset 24400 (23974 + 426), after TableMyFields.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24400, 394, True))

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'linkButtonProblem'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllinkButtonProblem() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As System.Web.UI.WebControls.LinkButton

        Dim __parser As System.Web.UI.IParserAccessor

        ' Link placed in the Problem Details heading, with the same [hide] text and bold XSmall
        ' styling as the other section links.
        __ctrl = New System.Web.UI.WebControls.LinkButton()
        Me.linkButtonProblem = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "linkButtonProblem"
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.XSmall
        __parser = __ctrl
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("[hide]"))

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments9'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments9() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        ' Span placed before the category caption in tableProblem's first row.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments9 = __ctrl

        __ctrl.ID = "spanAttachments9"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'lblProblemCategory'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblProblemCategory() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        ' Caption for the category drop-down.
        __ctrl = New System.Web.UI.WebControls.Label()
        Me.lblProblemCategory = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblProblemCategory"
        __ctrl.Text = "Category"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'ddlProblemCategory'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlProblemCategory() As System.Web.UI.WebControls.DropDownList

        Dim __ctrl As System.Web.UI.WebControls.DropDownList

        ' Builds the category drop-down. AutoPostBack True posts each change back at once,
        ' asynchronously within the panel, so page code gets a round trip while the type list next
        ' to it is still disabled. Its 240-pixel width is shared by the type, status and SLA
        ' lists.
        __ctrl = New System.Web.UI.WebControls.DropDownList()
        Me.ddlProblemCategory = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlProblemCategory"
        __ctrl.AutoPostBack = True
        __ctrl.Height = New System.Web.UI.WebControls.Unit(22, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(240, System.Web.UI.WebControls.UnitType.Pixel)


        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments10'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments10() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        ' First of two spans placed back to back, with no whitespace between them, before the Type
        ' caption.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments10 = __ctrl

        __ctrl.ID = "spanAttachments10"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments11'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments11() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        ' Second span before the Type caption; its builder's Add call directly follows that of
        ' spanAttachments10.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments11 = __ctrl

        __ctrl.ID = "spanAttachments11"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'lblProblemType'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblProblemType() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        ' Caption for the type drop-down.
        __ctrl = New System.Web.UI.WebControls.Label()
        Me.lblProblemType = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblProblemType"
        __ctrl.Text = "Type"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'ddlProblemType'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlProblemType() As System.Web.UI.WebControls.DropDownList

        Dim __ctrl As System.Web.UI.WebControls.DropDownList

        ' Builds the type drop-down in a disabled state. Browsers do not submit a disabled
        ' <select>, so on postback its selection stays at whatever view state held until page code
        ' sets Enabled back to True.
        __ctrl = New System.Web.UI.WebControls.DropDownList()
        Me.ddlProblemType = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlProblemType"
        __ctrl.Enabled = False
        __ctrl.Height = New System.Web.UI.WebControls.Unit(22, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(240, System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments12'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments12() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        ' First of two spans placed back to back before the Status caption.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments12 = __ctrl

        __ctrl.ID = "spanAttachments12"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments13'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments13() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        ' Second span before the Status caption.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments13 = __ctrl

        __ctrl.ID = "spanAttachments13"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'lblStatus'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblStatus() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        ' Caption for the status drop-down.
        __ctrl = New System.Web.UI.WebControls.Label()
        Me.lblStatus = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblStatus"
        __ctrl.Text = "Status"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'ddlStatus'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlStatus() As System.Web.UI.WebControls.DropDownList

        Dim __ctrl As System.Web.UI.WebControls.DropDownList

        ' Status drop-down with no items and no AutoPostBack, so a change of status only reaches
        ' the server with the next postback raised by something else.
        __ctrl = New System.Web.UI.WebControls.DropDownList()
        Me.ddlStatus = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlStatus"
        __ctrl.Height = New System.Web.UI.WebControls.Unit(22, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(240, System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control119 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control119() As System.Web.UI.WebControls.ListItem

        Dim __ctrl As System.Web.UI.WebControls.ListItem

        ' Priority item with no Value, so its posted value is its text, Low.
        __ctrl = New System.Web.UI.WebControls.ListItem()

        __ctrl.Text = "Low"

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control120 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control120() As System.Web.UI.WebControls.ListItem

        Dim __ctrl As System.Web.UI.WebControls.ListItem

        ' Middle priority item; its posted value is its text, Normal.
        __ctrl = New System.Web.UI.WebControls.ListItem()

        __ctrl.Text = "Normal"

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control121 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control121() As System.Web.UI.WebControls.ListItem

        Dim __ctrl As System.Web.UI.WebControls.ListItem

        ' Highest priority item; its posted value is its text, High.
        __ctrl = New System.Web.UI.WebControls.ListItem()

        __ctrl.Text = "High"

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control118 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control118(ByVal __ctrl As System.Web.UI.WebControls.ListItemCollection)

        ' Adds the priorities in ascending order: Low, Normal, High. Low has index 0 and is
        ' selected on first render unless page code picks another.
        Dim __ctrl1 As System.Web.UI.WebControls.ListItem
        __ctrl1 = Me.__BuildControl__control119()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As System.Web.UI.WebControls.ListItem
        __ctrl2 = Me.__BuildControl__control120()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As System.Web.UI.WebControls.ListItem
        __ctrl3 = Me.__BuildControl__control121()
        __ctrl.Add(__ctrl3)
    End Sub

    '''<summary>
    '''Builds the control tree for control 'ddlPriority'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlPriority() As System.Web.UI.WebControls.DropDownList

        Dim __ctrl As System.Web.UI.WebControls.DropDownList

        ' Builds the priority drop-down, 100 pixels wide, less than half the 240 pixels of the
        ' lists above it. Its three fixed items are added after sizing through
        ' __BuildControl__control118.
        __ctrl = New System.Web.UI.WebControls.DropDownList()
        Me.ddlPriority = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlPriority"
        __ctrl.Height = New System.Web.UI.WebControls.Unit(22, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(100, System.Web.UI.WebControls.UnitType.Pixel)

        Me.__BuildControl__control118(__ctrl.Items)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control117 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control117() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        ' Builds the only cell of tableProblem's first row. Resource markup and whitespace
        ' literals are interleaved with spans, captions and four drop-downs: category, type,
        ' status and priority. Literals such as </td><td> split them into caption and input cells
        ' of a nested table, so each pair stays aligned only while those literals stay in order.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.VAlign = "top"
        __parser = __ctrl
        ' Emits 284 characters from offset 24794 (24400 + 394), ahead of the first span.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24794, 284, True))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl2 = Me.__BuildControlspanAttachments9()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl3 As System.Web.UI.WebControls.Label
        __ctrl3 = Me.__BuildControllblProblemCategory()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl4 As System.Web.UI.WebControls.DropDownList
        __ctrl4 = Me.__BuildControlddlProblemCategory()
        __parser.AddParsedSubObject(__ctrl4)
        ' Emits 344 characters from offset 25078 (24794 + 284), after the category list.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25078, 344, True))
        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl5 = Me.__BuildControlspanAttachments10()
        __parser.AddParsedSubObject(__ctrl5)
        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl6 = Me.__BuildControlspanAttachments11()
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl7 As System.Web.UI.WebControls.Label
        __ctrl7 = Me.__BuildControllblProblemType()
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&nbsp;</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl8 As System.Web.UI.WebControls.DropDownList
        __ctrl8 = Me.__BuildControlddlProblemType()
        __parser.AddParsedSubObject(__ctrl8)
        ' Emits 359 characters from offset 25422 (25078 + 344), after the type list.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25422, 359, True))
        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl9 = Me.__BuildControlspanAttachments12()
        __parser.AddParsedSubObject(__ctrl9)
        Dim __ctrl10 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl10 = Me.__BuildControlspanAttachments13()
        __parser.AddParsedSubObject(__ctrl10)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl11 As System.Web.UI.WebControls.Label
        __ctrl11 = Me.__BuildControllblStatus()
        __parser.AddParsedSubObject(__ctrl11)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl12 As System.Web.UI.WebControls.DropDownList
        __ctrl12 = Me.__BuildControlddlStatus()
        __parser.AddParsedSubObject(__ctrl12)
        ' Emits 511 characters from offset 25781 (25422 + 359), between the status list and the
        ' priority list.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25781, 511, True))
        Dim __ctrl13 As System.Web.UI.WebControls.DropDownList
        __ctrl13 = Me.__BuildControlddlPriority()
        __parser.AddParsedSubObject(__ctrl13)
        ' Emits 258 characters from offset 26292. The block ends at 26550, the offset of the
        ' largest block in the class.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26292, 258, True))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control116 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control116(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        ' Adds the single cell of tableProblem's first row.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl1 = Me.__BuildControl__control117()
        __ctrl.Add(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControl__control115 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control115() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ' First of the seven rows in tableProblem: category, type, status and priority.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control116(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'linkButtonTechnicians'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllinkButtonTechnicians() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As System.Web.UI.WebControls.LinkButton

        Dim __parser As System.Web.UI.IParserAccessor

        ' Link placed in the Assign Technicians heading, styled like the other section links.
        __ctrl = New System.Web.UI.WebControls.LinkButton()
        Me.linkButtonTechnicians = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "linkButtonTechnicians"
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.XSmall
        __parser = __ctrl
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("[hide]"))

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments14'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments14() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        ' First of two spans placed back to back before the technician caption.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments14 = __ctrl

        __ctrl.ID = "spanAttachments14"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments15'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments15() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        ' Second span before the technician caption.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments15 = __ctrl

        __ctrl.ID = "spanAttachments15"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'lblTechnicians'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblTechnicians() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        Me.lblTechnicians = __ctrl

        ' Caption for the single-technician drop-down; the text is set through Text.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblTechnicians"
        __ctrl.Text = "Select a Technician"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'ddlTechnicians'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlTechnicians() As System.Web.UI.WebControls.DropDownList

        Dim __ctrl As System.Web.UI.WebControls.DropDownList

        ' Technician drop-down, 240 by 24 pixels, with no items or AutoPostBack. Its selection is
        ' read on whatever postback happens next.
        __ctrl = New System.Web.UI.WebControls.DropDownList()
        Me.ddlTechnicians = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlTechnicians"
        __ctrl.Height = New System.Web.UI.WebControls.Unit(24, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(240, System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control128 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control128() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        ' Cell holding the two spans, the caption and the technician list. The two &nbsp; entities
        ' in the literal after the caption leave a fixed gap before the list.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl2 = Me.__BuildControlspanAttachments14()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl3 = Me.__BuildControlspanAttachments15()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl4 As System.Web.UI.WebControls.Label
        __ctrl4 = Me.__BuildControllblTechnicians()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    &nbsp;&nbsp;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl5 As System.Web.UI.WebControls.DropDownList
        __ctrl5 = Me.__BuildControlddlTechnicians()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    &nbsp;"))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control127 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control127(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        ' Adds the single cell of TableTechnicians' first row.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl1 = Me.__BuildControl__control128()
        __ctrl.Add(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControl__control126 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control126() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ' First TableTechnicians row: single technician selection.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control127(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control135 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control135() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        ' Heading cell spanning two columns. Its class is set through the Attributes indexer,
        ' which renders the same class attribute as the SetAttribute calls in other builders.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Attributes("class") = "style24"
        __ctrl.ColSpan = 2
        __parser = __ctrl
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                Technicians assigned to this case"))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control134 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control134(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        ' Adds the heading cell of the multiple-technician table.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl1 = Me.__BuildControl__control135()
        __ctrl.Add(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControl__control133 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control133() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control134(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'txtTechnicianList'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtTechnicianList() As System.Web.UI.WebControls.TextBox

        ' Builds the multi-line technician list, 335 by 72 pixels. It uses the read-only colours
        ' but ReadOnly is not set, so text put in it by the user or by client script is posted
        ' back and loaded into Text.
        Dim __ctrl As System.Web.UI.WebControls.TextBox

        __ctrl = New System.Web.UI.WebControls.TextBox()
        Me.txtTechnicianList = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtTechnicianList"
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.Groove
        __ctrl.Height = New System.Web.UI.WebControls.Unit(72, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.TextMode = System.Web.UI.WebControls.TextBoxMode.MultiLine
        __ctrl.Width = New System.Web.UI.WebControls.Unit(335, System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control138 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control138() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        ' Cell holding txtTechnicianList inside a Verdana font wrapper, with class style26 and
        ' left alignment.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "left"
        __ctrl.Attributes("class") = "style26"
        __parser = __ctrl
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                <font face=""Verdana"" size=""2"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl2 As System.Web.UI.WebControls.TextBox
        __ctrl2 = Me.__BuildControltxtTechnicianList()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                </font>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            "))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control139 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control139() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        ' Cell with a plain HTML button written as literal markup, not as a server control. It
        ' calls the client function AddTechnician(), so clicking it causes no postback by itself,
        ' and the server has no control object for the Button1 id.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "left"
        __ctrl.VAlign = "top"
        __parser = __ctrl
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                <input ID=""Button1"" onclick=""AddTechnician()"" type=""button"" value=""Add +"" />"))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control137 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control137(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        ' Two cells side by side: the technician list, then the Add + button, top-aligned.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl1 = Me.__BuildControl__control138()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl2 = Me.__BuildControl__control139()
        __ctrl.Add(__ctrl2)
    End Sub

    '''<summary>
    '''__BuildControl__control136 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control136() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ' Second row of the multiple-technician table.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control137(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control132 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control132(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableRowCollection)

        ' Heading row first, then the list-and-button row.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl1 = Me.__BuildControl__control133()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl2 = Me.__BuildControl__control136()
        __ctrl.Add(__ctrl2)
    End Sub

    '''<summary>
    '''Builds the control tree for control 'tableTechniciansMultiple'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltableTechniciansMultiple() As System.Web.UI.HtmlControls.HtmlTable

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTable

        ' Nested table for multiple technicians, 100% wide and left-aligned inside
        ' TableTechnicians. Page code can hide it as a whole through this member.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTable()
        Me.tableTechniciansMultiple = __ctrl

        __ctrl.ID = "tableTechniciansMultiple"
        __ctrl.Width = "100%"
        __ctrl.Align = "left"

        Me.__BuildControl__control132(__ctrl.Rows)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control131 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control131() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        ' Cell that holds tableTechniciansMultiple between two whitespace literals.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTable
        __ctrl2 = Me.__BuildControltableTechniciansMultiple()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                "))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control130 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control130(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        ' Adds the single cell that nests the multiple-technician table.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl1 = Me.__BuildControl__control131()
        __ctrl.Add(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControl__control129 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control129() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ' Second TableTechnicians row.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control130(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control125 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control125(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableRowCollection)

        ' TableTechnicians rows: single-select row first, then the nested multiple-technician
        ' table.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl1 = Me.__BuildControl__control126()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl2 = Me.__BuildControl__control129()
        __ctrl.Add(__ctrl2)
    End Sub

    '''<summary>
    '''Builds the control tree for control 'TableTechnicians'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTableTechnicians() As System.Web.UI.HtmlControls.HtmlTable

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTable

        ' Container for both technician layouts, 100% wide, placed under the Assign Technicians
        ' heading.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTable()
        Me.TableTechnicians = __ctrl

        __ctrl.ID = "TableTechnicians"
        __ctrl.Width = "100%"

        Me.__BuildControl__control125(__ctrl.Rows)

        Return __ctrl
    End Function


    '''<summary>
    '''__BuildControl__control124 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control124() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Assign Technicians cell: heading literal, linkButtonTechnicians, a full-width <hr>, then
        ' TableTechnicians, in that order.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.VAlign = "top"
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                    <b><span class="&Global.Microsoft.VisualBasic.ChrW(34)&"styleSubHeading"&Global.Microsoft.VisualBasic.ChrW(34)&">Assign Technicians&nbsp;</span> </b>"& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    "))
        
        Dim linkButtonTechnicians As Global.System.Web.UI.WebControls.LinkButton
        linkButtonTechnicians = Me.__BuildControllinkButtonTechnicians()
        __parser.AddParsedSubObject(linkButtonTechnicians)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    <hr style="& _ 
                Global.Microsoft.VisualBasic.ChrW(34)&"width: 100%"&Global.Microsoft.VisualBasic.ChrW(34)&" />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Dim tableTechnicians As Global.System.Web.UI.HtmlControls.HtmlTable
        tableTechnicians = Me.__BuildControlTableTechnicians()
        __parser.AddParsedSubObject(tableTechnicians)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control123 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control123(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        ' Adds the technicians cell to tableProblem's second row.
        Dim tableCell As Global.System.Web.UI.HtmlControls.HtmlTableCell
        tableCell = Me.__BuildControl__control124
        __ctrl.Add(tableCell)
    End Sub
    
    '''<summary>
    '''__BuildControl__control122 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control122() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        
        ' Second row of tableProblem.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        __BuildControl__control123(__ctrl.Cells)
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control146 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control146() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Blank first row of tableSLA, spanning both columns with &nbsp; so it keeps its height.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.ColSpan = 2
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    &nbsp;"))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control145 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control145(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        ' Adds the blank cell.
        Dim tableCell As Global.System.Web.UI.HtmlControls.HtmlTableCell
        tableCell = Me.__BuildControl__control146
        __ctrl.Add(tableCell)
    End Sub
    
    '''<summary>
    '''__BuildControl__control144 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control144() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        
        ' First row of tableSLA.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        __BuildControl__control145(__ctrl.Cells)
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control149 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control149() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Heading cell for the SLA section, spanning both columns. It holds static markup only, so
        ' page code cannot reach its text through a member.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.ColSpan = 2
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    <b>Service Level<b>"& _ 
                " Agreement (SLA)<hr />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    </b></b>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                                                                "))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control148 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control148(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        ' Adds the SLA heading cell.
        Dim tableCell As Global.System.Web.UI.HtmlControls.HtmlTableCell
        tableCell = Me.__BuildControl__control149
        __ctrl.Add(tableCell)
    End Sub
    
    '''<summary>
    '''__BuildControl__control147 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control147() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        
        ' Second row of tableSLA.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        __BuildControl__control148(__ctrl.Cells)
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControllblSLA builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblSLA() As System.Web.UI.WebControls.Label
        Dim __ctrl As System.Web.UI.WebControls.Label
        
        ' Caption for the SLA drop-down.
        __ctrl = New System.Web.UI.WebControls.Label()
        Me.lblSLA = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblSLA"
        __ctrl.Text = "Service Level"
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control152 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control152() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Caption column of tableSLA, fixed at 95px so the drop-down and the checkbox below line
        ' up in the second column.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.Width = "95px"
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    "))
        
        Dim lblSLA As Global.System.Web.UI.WebControls.Label
        lblSLA = Me.__BuildControllblSLA()
        __parser.AddParsedSubObject(lblSLA)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                "))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlddlSLA builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlSLA() As System.Web.UI.WebControls.DropDownList
        Dim __ctrl As System.Web.UI.WebControls.DropDownList
        
        ' SLA drop-down, 240 pixels wide, with no items and no AutoPostBack. The 22.0! and 240.0!
        ' literals are Single values that widen to the Double the Unit constructor takes.
        __ctrl = New System.Web.UI.WebControls.DropDownList()
        Me.ddlSLA = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlSLA"
        __ctrl.Height = New System.Web.UI.WebControls.Unit(22.0!, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(240.0!, System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control153 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control153() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Input cell for ddlSLA.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    "))
        
        Dim ddlSLA As Global.System.Web.UI.WebControls.DropDownList
        ddlSLA = Me.__BuildControlddlSLA()
        __parser.AddParsedSubObject(ddlSLA)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                           "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                                                            "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                "))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control151 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control151(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        ' Caption cell, then input cell, for the SLA row.
        Dim tableCell As Global.System.Web.UI.HtmlControls.HtmlTableCell
        tableCell = Me.__BuildControl__control152
        __ctrl.Add(tableCell)
        
        tableCell = Me.__BuildControl__control153
        __ctrl.Add(tableCell)
    End Sub
    
    '''<summary>
    '''__BuildControl__control150 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control150() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        
        ' Third row of tableSLA.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        __BuildControl__control151(__ctrl.Cells)
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control156 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control156() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Empty 95px cell under the caption column, which keeps the checkbox in the input column.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.Width = "95px"
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    &nbsp;"))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlchkSetDueDateSLA builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlchkSetDueDateSLA() As System.Web.UI.WebControls.CheckBox
        Dim __ctrl As System.Web.UI.WebControls.CheckBox
        
        ' Builds the SLA checkbox, checked by default. Browsers do not post an unchecked box, and
        ' on postback the CheckBox sets Checked from whether a value arrived, so the default of
        ' True applies only to the first render; after that the user's choice wins.
        __ctrl = New System.Web.UI.WebControls.CheckBox()
        Me.chkSetDueDateSLA = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "chkSetDueDateSLA"
        __ctrl.Checked = true
        __ctrl.Text = "Set/update 'Due date' and 'Priority' as dictated by the selected SLA"
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control157 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control157() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Cell holding chkSetDueDateSLA.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    "))
        
        Dim chkSetDueDateSLA As Global.System.Web.UI.WebControls.CheckBox
        chkSetDueDateSLA = Me.__BuildControlchkSetDueDateSLA()
        __parser.AddParsedSubObject(chkSetDueDateSLA)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                "))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control155 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control155(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        ' Spacer cell, then checkbox cell.
        Dim tableCell As Global.System.Web.UI.HtmlControls.HtmlTableCell
        tableCell = Me.__BuildControl__control156
        __ctrl.Add(tableCell)
        
        tableCell = Me.__BuildControl__control157
        __ctrl.Add(tableCell)
    End Sub
    
    '''<summary>
    '''__BuildControl__control154 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control154() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        
        ' Fourth row of tableSLA.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        __BuildControl__control155(__ctrl.Cells)
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control143 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control143(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableRowCollection)
        ' Adds the four SLA rows in order: blank, heading, SLA choice, checkbox.
        Dim tableRow As Global.System.Web.UI.HtmlControls.HtmlTableRow
        tableRow = Me.__BuildControl__control144
        __ctrl.Add(tableRow)
        
        tableRow = Me.__BuildControl__control147
        __ctrl.Add(tableRow)
        
        tableRow = Me.__BuildControl__control150
        __ctrl.Add(tableRow)
        
        tableRow = Me.__BuildControl__control154
        __ctrl.Add(tableRow)
    End Sub
    
    '''<summary>
    '''__BuildControltableSLA builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltableSLA() As System.Web.UI.HtmlControls.HtmlTable
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTable
        
        ' SLA table, 100% wide, nested in the third tableProblem row. Page code can hide the whole
        ' SLA block through this member.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTable()
        Me.tableSLA = __ctrl
        __ctrl.ID = "tableSLA"
        __ctrl.Width = "100%"
        __BuildControl__control143(__ctrl.Rows)
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control142 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control142() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Top-aligned cell that nests tableSLA.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.VAlign = "top"
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Dim tableSLA As Global.System.Web.UI.HtmlControls.HtmlTable
        tableSLA = Me.__BuildControltableSLA()
        __parser.AddParsedSubObject(tableSLA)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                       "))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control141 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control141(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        ' Adds the SLA cell.
        Dim tableCell As Global.System.Web.UI.HtmlControls.HtmlTableCell
        tableCell = Me.__BuildControl__control142
        __ctrl.Add(tableCell)
    End Sub
    
    '''<summary>
    '''__BuildControl__control140 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control140() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        
        ' Third row of tableProblem.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        __BuildControl__control141(__ctrl.Cells)
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlspanAttachments18 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments18() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        
        ' Span placed before the due-date caption.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments18 = __ctrl
        __ctrl.ID = "spanAttachments18"
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControllblDueDate builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblDueDate() As System.Web.UI.WebControls.Label
        Dim __ctrl As System.Web.UI.WebControls.Label
        
        ' Caption for the due date. Its bold weight comes from an inline style attribute added
        ' through SetAttribute, so it renders as style="font-weight: 700" on the label's span
        ' instead of through Font.Bold.
        __ctrl = New System.Web.UI.WebControls.Label()
        Me.lblDueDate = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblDueDate"
        __ctrl.Text = "Specify a Due Date"
        CType(__ctrl,System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-weight: 700")
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControllinkButtonDueDate builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllinkButtonDueDate() As System.Web.UI.WebControls.LinkButton
        Dim __ctrl As System.Web.UI.WebControls.LinkButton
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Link placed beside the due-date caption, styled like the other section links.
        __ctrl = New System.Web.UI.WebControls.LinkButton()
        Me.linkButtonDueDate = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "linkButtonDueDate"
        __ctrl.Font.Bold = true
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.XSmall
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("[hide]"))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control165 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control165(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        ' Changes the calendar's SelectedDayStyle in place: background RGB(255, 51, 0), border
        ' RGB(51, 51, 0), groove border style. Nothing is returned; the calendar already owns the
        ' style object.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(51,Byte),Integer), CType(CType(0,Byte),Integer))
        __ctrl.BorderColor = System.Drawing.Color.FromArgb(CType(CType(51,Byte),Integer), CType(CType(51,Byte),Integer), CType(CType(0,Byte),Integer))
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.Groove
    End Sub
    
    '''<summary>
    '''__BuildControlcalDueDate builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlcalDueDate() As System.Web.UI.WebControls.Calendar
        Dim __ctrl As System.Web.UI.WebControls.Calendar
        
        ' Builds the due-date calendar, 335 pixels wide like txtTechnicianList, with grid lines
        ' shown. Day links in a Calendar post back when clicked, so choosing a day causes an
        ' asynchronous postback of the panel. The selected-day style is set last, through
        ' __BuildControl__control165.
        __ctrl = New System.Web.UI.WebControls.Calendar()
        Me.calDueDate = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "calDueDate"
        __ctrl.ShowGridLines = true
        __ctrl.Width = New System.Web.UI.WebControls.Unit(335.0!, System.Web.UI.WebControls.UnitType.Pixel)
        Me.__BuildControl__control165(__ctrl.SelectedDayStyle)
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control164 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control164() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Cell holding calDueDate.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    "))
        
        Dim calDueDate As Global.System.Web.UI.WebControls.Calendar
        calDueDate = Me.__BuildControlcalDueDate()
        __parser.AddParsedSubObject(calDueDate)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                "))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control163 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control163(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        ' Adds the calendar cell.
        Dim tableCell As Global.System.Web.UI.HtmlControls.HtmlTableCell
        tableCell = Me.__BuildControl__control164
        __ctrl.Add(tableCell)
    End Sub
    
    '''<summary>
    '''__BuildControl__control162 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control162() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        
        ' Only row of TableDueDate.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        __BuildControl__control163(__ctrl.Cells)
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control161 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control161(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableRowCollection)
        ' Adds the calendar row.
        Dim tableRow As Global.System.Web.UI.HtmlControls.HtmlTableRow
        tableRow = Me.__BuildControl__control162
        __ctrl.Add(tableRow)
    End Sub
    
    '''<summary>
    '''__BuildControlTableDueDate builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTableDueDate() As System.Web.UI.HtmlControls.HtmlTable
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTable
        
        ' Table wrapping the calendar, so page code can hide the calendar through TableDueDate
        ' without touching the caption.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTable()
        Me.TableDueDate = __ctrl
        __ctrl.ID = "TableDueDate"
        Me.__BuildControl__control161(__ctrl.Rows)
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control160 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control160() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Due-date cell: a <br />, span, caption, an empty red bold font element holding &nbsp;,
        ' linkButtonDueDate, an <hr>, TableDueDate and a closing <br />, in that order.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.VAlign = "top"
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        <br />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Dim spanAttachments18 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        spanAttachments18 = Me.__BuildControlspanAttachments18()
        __parser.AddParsedSubObject(spanAttachments18)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Dim lblDueDate As Global.System.Web.UI.WebControls.Label
        lblDueDate = Me.__BuildControllblDueDate()
        __parser.AddParsedSubObject(lblDueDate)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        <b><font color="&Global.Microsoft.VisualBasic.ChrW(34)&"#FF0000"&Global.Microsoft.VisualBasic.ChrW(34)&" face="&Global.Microsoft.VisualBasic.ChrW(34)&"Tah"& _ 
                "oma"&Global.Microsoft.VisualBasic.ChrW(34)&" size="&Global.Microsoft.VisualBasic.ChrW(34)&"2"&Global.Microsoft.VisualBasic.ChrW(34)&">&nbsp;</font></b>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Dim linkButtonDueDate As Global.System.Web.UI.WebControls.LinkButton
        linkButtonDueDate = Me.__BuildControllinkButtonDueDate()
        __parser.AddParsedSubObject(linkButtonDueDate)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        <hr />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Dim TableDueDate As Global.System.Web.UI.HtmlControls.HtmlTable
        TableDueDate = Me.__BuildControlTableDueDate()
        __parser.AddParsedSubObject(TableDueDate)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        <br />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                    "))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control159 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control159(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        ' Adds the due-date cell.
        Dim tableCell As Global.System.Web.UI.HtmlControls.HtmlTableCell
        tableCell = Me.__BuildControl__control160
        __ctrl.Add(tableCell)
    End Sub
    
    '''<summary>
    '''__BuildControl__control158 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control158() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        
        ' Fourth row of tableProblem.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        __BuildControl__control159(__ctrl.Cells)
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlspanAttachments0 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments0() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        
        ' Span placed before the Upload Attachments heading.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments0 = __ctrl
        __ctrl.ID = "spanAttachments0"
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlspanAttachments1 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments1() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        
        ' Span placed right after the heading text, before the <hr>.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments1 = __ctrl
        __ctrl.ID = "spanAttachments1"
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control168 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control168() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Upload Attachments heading cell. The literal after spanAttachments1 opens <hr> on one
        ' line and finishes its style attribute on the next; the browser reads it as a single
        ' element.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.VAlign = "top"
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Dim spanAttachments0 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        spanAttachments0 = Me.__BuildControlspanAttachments0()
        __parser.AddParsedSubObject(spanAttachments0)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        <b><span class="&Global.Microsoft.VisualBasic.ChrW(34)&"styleSubHeading"&Global.Microsoft.VisualBasic.ChrW(34)&">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                                                        Upload Attachments</span>"))
        
        Dim spanAttachments1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        spanAttachments1 = Me.__BuildControlspanAttachments1()
        __parser.AddParsedSubObject(spanAttachments1)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("<hr "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            style="&Global.Microsoft.VisualBasic.ChrW(34)&"width: "& _ 
                "100%"&Global.Microsoft.VisualBasic.ChrW(34)&" />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        </b>"))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control167 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control167(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        ' Adds the upload heading cell.
        Dim tableCell As Global.System.Web.UI.HtmlControls.HtmlTableCell
        tableCell = Me.__BuildControl__control168
        __ctrl.Add(tableCell)
    End Sub
    
    '''<summary>
    '''__BuildControl__control166 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control166() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        
        ' Fifth row of tableProblem.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        __BuildControl__control167(__ctrl.Cells)
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlTextBox1 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTextBox1() As System.Web.UI.WebControls.TextBox
        Dim __ctrl As System.Web.UI.WebControls.TextBox
        
        ' Builds a 485 by 54 pixel box with the read-only colours but without ReadOnly, so
        ' whatever it holds is posted and loaded into Text. Wrap is set to False.
        __ctrl = New System.Web.UI.WebControls.TextBox()
        Me.TextBox1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "TextBox1"
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(204,Byte),Integer))
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.Groove
        __ctrl.Height = New System.Web.UI.WebControls.Unit(54.0!, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(485.0!, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Wrap = false
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControlHiddenField1 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlHiddenField1() As System.Web.UI.WebControls.HiddenField
        Dim __ctrl As System.Web.UI.WebControls.HiddenField
        
        ' Builds a hidden field. It renders as <input type="hidden">, so its Value makes the trip
        ' through the form post: client script can set it, and the server reads the new Value on
        ' the next postback.
        __ctrl = New System.Web.UI.WebControls.HiddenField()
        Me.HiddenField1 = __ctrl
        __ctrl.ID = "HiddenField1"
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control171 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control171() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Cell holding the largest block of static markup, followed by TextBox1 and HiddenField1.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.VAlign = "top"
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        ' Emits 5219 characters from offset 26550 (26292 + 258), the largest block in the class.
        ' It ends at 31769, where the block in the time-spent cell begins.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26550,5219,true))
        
        Dim TextBox1 As Global.System.Web.UI.WebControls.TextBox
        TextBox1 = Me.__BuildControlTextBox1()
        __parser.AddParsedSubObject(TextBox1)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Dim HiddenField1 As Global.System.Web.UI.WebControls.HiddenField
        HiddenField1 = Me.__BuildControlHiddenField1()
        __parser.AddParsedSubObject(HiddenField1)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                    "))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control170 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control170(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        ' Adds the attachment cell.
        Dim tableCell As Global.System.Web.UI.HtmlControls.HtmlTableCell
        tableCell = Me.__BuildControl__control171
        __ctrl.Add(tableCell)
    End Sub
    
    '''<summary>
    '''__BuildControl__control169 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control169() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        
        ' Sixth row of tableProblem.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        __BuildControl__control170(__ctrl.Cells)
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control174 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control174() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Blank top-aligned cell holding &nbsp;, which gives the last row of tableProblem a
        ' height.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.VAlign = "top"
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        &nbsp;"))
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control173 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control173(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        ' Adds the blank cell.
        Dim tableCell As Global.System.Web.UI.HtmlControls.HtmlTableCell
        tableCell = Me.__BuildControl__control174
        __ctrl.Add(tableCell)
    End Sub
    
    '''<summary>
    '''__BuildControl__control172 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control172() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        
        ' Seventh and last row of tableProblem.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        __BuildControl__control173(__ctrl.Cells)
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control114 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control114(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableRowCollection)
        ' Adds the seven tableProblem rows in render order: problem fields, technicians, SLA, due
        ' date, upload heading, attachment inputs, blank spacer.
        Dim tableRow As Global.System.Web.UI.HtmlControls.HtmlTableRow
        tableRow = Me.__BuildControl__control115
        __ctrl.Add(tableRow)
        
        tableRow = Me.__BuildControl__control122
        __ctrl.Add(tableRow)
        
        tableRow = Me.__BuildControl__control140
        __ctrl.Add(tableRow)
        
        tableRow = Me.__BuildControl__control158
        __ctrl.Add(tableRow)
        
        tableRow = Me.__BuildControl__control166
        __ctrl.Add(tableRow)
        
        tableRow = Me.__BuildControl__control169
        __ctrl.Add(tableRow)
        
        tableRow = Me.__BuildControl__control172
        __ctrl.Add(tableRow)
    End Sub
    
    '''<summary>
    '''__BuildControltableProblem builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltableProblem() As System.Web.UI.HtmlControls.HtmlTable
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTable
        
        ' Problem table, 100% wide with no border, nested under the Problem Details heading.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTable()
        Me.tableProblem = __ctrl
        __ctrl.ID = "tableProblem"
        __ctrl.Border = 0
        __ctrl.Width = "100%"
        Me.__BuildControl__control114(__ctrl.Rows)
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control113 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control113() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        
        Dim __parser As System.Web.UI.IParserAccessor
        ' Right cell of TableCase's third row, 490 wide and top-aligned: Problem Details heading,
        ' linkButtonProblem, an <hr>, then tableProblem.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.VAlign = "top"
        __ctrl.Width = "490"
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                            <b><span class="&Global.Microsoft.VisualBasic.ChrW(34)&"styleSubHeading"&Global.Microsoft.VisualBasic.ChrW(34)&">Problem Details&nbsp; "& _ 
                "<b>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                            "))
        
        Dim linkButtonProblem As Global.System.Web.UI.WebControls.LinkButton
        linkButtonProblem = Me.__BuildControllinkButtonProblem()
        __parser.AddParsedSubObject(linkButtonProblem)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                            </b></span></b>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                            <hr />"& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                            "))
        
        Dim tableProblem As Global.System.Web.UI.HtmlControls.HtmlTable
        tableProblem = Me.__BuildControltableProblem()
        __parser.AddParsedSubObject(tableProblem)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                        "))
        Return __ctrl
    End Function

    '''<summary>
    '''Control __BuildControl__control11.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control11(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        ' Adds the caller cell first and the problem cell second, so caller information renders on
        ' the left and problem details on the right.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl1 = Me.__BuildControl__control12
        __ctrl.Add(__ctrl1)

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl2 = Me.__BuildControl__control113
        __ctrl.Add(__ctrl2)

    End Sub

    '''<summary>
    '''Control __BuildControl__control10.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control10() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ' Third row of TableCase, holding the caller and problem columns.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control11(__ctrl.Cells)

        ' Assigning to the function name sets the return value, and nothing follows, so this is
        ' the same as Return __ctrl; the builders below use the same form.
        __BuildControl__control10 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control177.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control177() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ' Spacer cell spanning both columns. The HTML comment in its literal is sent to the
        ' browser and displays nothing.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.ColSpan = 2

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 780px")

        __ctrl.VAlign = "top"

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                       <!-- TEMP SPACE -->" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        __BuildControl__control177 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control176.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control176(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell

        ' Adds the spacer cell.
        __ctrl1 = Me.__BuildControl__control177
        __ctrl.Add(__ctrl1)

    End Sub

    '''<summary>
    '''Control __BuildControl__control175.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control175() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ' Fourth row of TableCase: spacing between the caller/problem row and the time-spent
        ' section.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control176(__ctrl.Cells)

        __BuildControl__control175 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControllinkButtonTimeSpent.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllinkButtonTimeSpent() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As System.Web.UI.WebControls.LinkButton

        ' Link placed in the Time Spent heading, styled like the other section links.
        __ctrl = New System.Web.UI.WebControls.LinkButton

        Me.linkButtonTimeSpent = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "linkButtonTimeSpent"

        __ctrl.Font.Bold = True

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.XSmall

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("[hide]"))

        __BuildControllinkButtonTimeSpent = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControllblTotalTime.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblTotalTime() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        ' Caption placed before the total; ForeColor is set explicitly to black so a skin colour
        ' cannot override it.
        __ctrl = New System.Web.UI.WebControls.Label

        Me.lblTotalTime = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblTotalTime"

        __ctrl.ForeColor = System.Drawing.Color.Black

        __ctrl.Text = "Total Time Spent:"

        __BuildControllblTotalTime = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControllblTotalTimeSpent.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblTotalTimeSpent() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        ' Builds the total-time display with no initial text, in Medium size and RGB(51, 204, 51).
        ' It shows nothing until page code sets Text.
        __ctrl = New System.Web.UI.WebControls.Label

        Me.lblTotalTimeSpent = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lblTotalTimeSpent"

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Medium

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(51, Byte), Integer))

        __BuildControllblTotalTimeSpent = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControltxtAddTimeSpent.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtAddTimeSpent() As System.Web.UI.WebControls.TextBox

        Dim __ctrl As System.Web.UI.WebControls.TextBox

        ' Input for adding time, with no size, mode or restriction set. Whatever the user types
        ' arrives as a string in Text, and turning it into a number is left to page code.
        __ctrl = New System.Web.UI.WebControls.TextBox

        Me.txtAddTimeSpent = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "txtAddTimeSpent"

        __BuildControltxtAddTimeSpent = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control184.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control184() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ' Left cell of the time-spent table, centred text, 200 wide: a small-font caption, the
        ' total, a resource block, then the input box.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-align: center")

        __ctrl.VAlign = "top"

        __ctrl.Width = "200"

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        <span class=""style21""><font size=""1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim __ctrl1 As System.Web.UI.WebControls.Label

        __ctrl1 = Me.__BuildControllblTotalTime

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </font></span>&nbsp;"))

        Dim __ctrl2 As System.Web.UI.WebControls.Label

        __ctrl2 = Me.__BuildControllblTotalTimeSpent

        __parser.AddParsedSubObject(__ctrl2)

        ' Emits 344 characters from offset 31769 (26550 + 5219), between the total and the input
        ' box.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31769, 344, True))

        Dim __ctrl3 As System.Web.UI.WebControls.TextBox

        __ctrl3 = Me.__BuildControltxtAddTimeSpent

        __parser.AddParsedSubObject(__ctrl3)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))

        __BuildControl__control184 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control186.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control186(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Footer style for gvTimeSpent. The six style Subs for this grid each receive one of its
        ' TableItemStyle objects and change it in place. gvEmailHistory and gvOtherCases have
        ' their own Subs with the same colours, so a palette change has to be made in all three
        ' sets.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(222, Byte), Integer))

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))

    End Sub

    '''<summary>
    '''Control __BuildControl__control187.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control187(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Row style for gvTimeSpent. Unlike the email-history row style, it sets left alignment.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(255, Byte), Integer))

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

    End Sub

    '''<summary>
    '''Control __BuildControl__control188.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control188(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Pager style, right-aligned. It only shows if paging is turned on for the grid.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(255, Byte), Integer))

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    '''<summary>
    '''Control __BuildControl__control189.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control189(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Style for the row chosen with the Select link: bold light text on RGB(115, 138, 156).
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(156, Byte), Integer))

        __ctrl.Font.Bold = True

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))

    End Sub

    '''<summary>
    '''Control __BuildControl__control190.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control190(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Header style: bold light text on RGB(74, 60, 140), left-aligned.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))

        __ctrl.Font.Bold = True

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

    End Sub

    '''<summary>
    '''Control __BuildControl__control191.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control191(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Background for every second data row, RGB(247, 247, 247).
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))

    End Sub

    '''<summary>
    '''Control __BuildControlgvTimeSpent.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlgvTimeSpent() As System.Web.UI.WebControls.GridView

        Dim __ctrl As System.Web.UI.WebControls.GridView

        ' Builds the time-spent grid. No columns are declared and AutoGenerateColumns keeps its
        ' default of True, so the columns come from the fields of whatever data source page code
        ' binds. AutoGenerateSelectButton adds a Select link that posts back, sets SelectedIndex
        ' and applies SelectedRowStyle. PageSize 5 only takes effect if AllowPaging is enabled.
        ' The 603-pixel width fits inside the 610-wide cell.
        __ctrl = New System.Web.UI.WebControls.GridView

        Me.gvTimeSpent = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "gvTimeSpent"

        __ctrl.AutoGenerateSelectButton = True

        __ctrl.BackColor = System.Drawing.Color.White

        __ctrl.BorderColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(255, Byte), Integer))

        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.None

        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(1, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.CellPadding = 3

        __ctrl.GridLines = System.Web.UI.WebControls.GridLines.Horizontal

        __ctrl.Height = New System.Web.UI.WebControls.Unit(20, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.PageSize = 5

        __ctrl.Width = New System.Web.UI.WebControls.Unit(603, System.Web.UI.WebControls.UnitType.Pixel)

        Me.__BuildControl__control186(__ctrl.FooterStyle)

        Me.__BuildControl__control187(__ctrl.RowStyle)

        Me.__BuildControl__control188(__ctrl.PagerStyle)

        Me.__BuildControl__control189(__ctrl.SelectedRowStyle)

        Me.__BuildControl__control190(__ctrl.HeaderStyle)

        Me.__BuildControl__control191(__ctrl.AlternatingRowStyle)

        __BuildControlgvTimeSpent = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control185.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control185() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ' Right cell of the time-spent table, 610 wide, holding gvTimeSpent.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.VAlign = "top"

        __ctrl.Width = "610"

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim __ctrl1 As System.Web.UI.WebControls.GridView

        __ctrl1 = Me.__BuildControlgvTimeSpent

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))

        __BuildControl__control185 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control183.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control183(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        ' Input cell on the left, grid on the right.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl1 = Me.__BuildControl__control184
        __ctrl.Add(__ctrl1)

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl2 = Me.__BuildControl__control185
        __ctrl.Add(__ctrl2)

    End Sub

    '''<summary>
    '''Control __BuildControl__control182.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control182() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ' Only row of TableTimeSpent.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control183(__ctrl.Cells)

        __BuildControl__control182 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control181.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control181(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableRowCollection)

        ' Adds the single time-spent row.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableRow

        __ctrl1 = Me.__BuildControl__control182
        __ctrl.Add(__ctrl1)

    End Sub

    '''<summary>
    '''Control __BuildControlTableTimeSpent.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTableTimeSpent() As System.Web.UI.HtmlControls.HtmlTable

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTable

        ' Time-spent table, 810 wide, the same width as the email-history, other-cases and notes
        ' tables below.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTable

        Me.TableTimeSpent = __ctrl

        __ctrl.ID = "TableTimeSpent"

        __ctrl.Width = "810"

        Me.__BuildControl__control181(__ctrl.Rows)

        __BuildControlTableTimeSpent = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control180.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control180() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ' Time Spent section cell spanning both TableCase columns: heading, linkButtonTimeSpent,
        ' an 808-pixel <hr>, then TableTimeSpent.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.ColSpan = 2

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 780px")

        __ctrl.VAlign = "top"

        __ctrl.Width = "290"

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <b><span class=""styleSubHeading"">Time Spent&nbsp; <b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))

        Dim __ctrl1 As System.Web.UI.WebControls.LinkButton

        __ctrl1 = Me.__BuildControllinkButtonTimeSpent

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </b><b><span class=""styleSubHeading"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <hr style=""width: 808px"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </span>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTable

        __ctrl2 = Me.__BuildControlTableTimeSpent

        __parser.AddParsedSubObject(__ctrl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </b></span></b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        __BuildControl__control180 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control179.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control179(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        ' Adds the time-spent cell.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl1 = Me.__BuildControl__control180
        __ctrl.Add(__ctrl1)

    End Sub

    '''<summary>
    '''Control __BuildControl__control178.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control178() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ' Fifth row of TableCase.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control179(__ctrl.Cells)

        __BuildControl__control178 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControllinkButtonEmailHistory.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllinkButtonEmailHistory() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As System.Web.UI.WebControls.LinkButton

        ' Link placed in the Email History heading, styled like the other section links.
        __ctrl = New System.Web.UI.WebControls.LinkButton

        Me.linkButtonEmailHistory = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "linkButtonEmailHistory"

        __ctrl.Font.Bold = True

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.XSmall

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("[hide]"))

        __BuildControllinkButtonEmailHistory = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControllstEmailHistoryEntryID.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllstEmailHistoryEntryID() As System.Web.UI.WebControls.ListBox

        Dim __ctrl As System.Web.UI.WebControls.ListBox

        ' Hidden list box of 96 by 19 pixels. Visible is False, so it is never rendered: its items
        ' exist only on the server, stay across postbacks in view state, and the user can never
        ' change its selection.
        __ctrl = New System.Web.UI.WebControls.ListBox

        Me.lstEmailHistoryEntryID = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lstEmailHistoryEntryID"

        __ctrl.Height = New System.Web.UI.WebControls.Unit(19, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.Visible = False

        __ctrl.Width = New System.Web.UI.WebControls.Unit(96, System.Web.UI.WebControls.UnitType.Pixel)

        __BuildControllstEmailHistoryEntryID = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControlhlEmailHistoryDisplay.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhlEmailHistoryDisplay() As System.Web.UI.WebControls.HyperLink

        Dim __ctrl As System.Web.UI.WebControls.HyperLink

        ' Link captioned Display. No NavigateUrl is set, so it renders as an anchor without href
        ' and does nothing when clicked until page code assigns a URL.
        __ctrl = New System.Web.UI.WebControls.HyperLink

        Me.hlEmailHistoryDisplay = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "hlEmailHistoryDisplay"

        __ctrl.Font.Bold = True

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Small

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("Display"))

        __BuildControlhlEmailHistoryDisplay = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControlhlEmailHistoryReply.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhlEmailHistoryReply() As System.Web.UI.WebControls.HyperLink

        Dim __ctrl As System.Web.UI.WebControls.HyperLink

        ' Link captioned Reply. Like hlEmailHistoryDisplay, it has no NavigateUrl until page code
        ' sets one.
        __ctrl = New System.Web.UI.WebControls.HyperLink

        Me.hlEmailHistoryReply = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "hlEmailHistoryReply"

        __ctrl.Font.Bold = True

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Small

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("Reply"))

        __BuildControlhlEmailHistoryReply = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControlhlEmailHistoryForward.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhlEmailHistoryForward() As System.Web.UI.WebControls.HyperLink

        Dim __ctrl As System.Web.UI.WebControls.HyperLink

        ' Link captioned Forward, also without a NavigateUrl until page code sets one.
        __ctrl = New System.Web.UI.WebControls.HyperLink

        Me.hlEmailHistoryForward = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "hlEmailHistoryForward"

        __ctrl.Font.Bold = True

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.Small

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("Forward"))

        __BuildControlhlEmailHistoryForward = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control198.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control198() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ' Right-aligned action cell: the hidden list box, then Display, Reply and Forward
        ' separated by &nbsp;|&nbsp;. Because the list box never renders, only the three links and
        ' their separators show.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "right"

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        <b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim __ctrl1 As System.Web.UI.WebControls.ListBox

        __ctrl1 = Me.__BuildControllstEmailHistoryEntryID

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim __ctrl2 As System.Web.UI.WebControls.HyperLink

        __ctrl2 = Me.__BuildControlhlEmailHistoryDisplay

        __parser.AddParsedSubObject(__ctrl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        &nbsp;|&nbsp; "))

        Dim __ctrl3 As System.Web.UI.WebControls.HyperLink

        __ctrl3 = Me.__BuildControlhlEmailHistoryReply

        __parser.AddParsedSubObject(__ctrl3)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        &nbsp;|&nbsp; "))

        Dim __ctrl4 As System.Web.UI.WebControls.HyperLink

        __ctrl4 = Me.__BuildControlhlEmailHistoryForward

        __parser.AddParsedSubObject(__ctrl4)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))

        __BuildControl__control198 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control197.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control197(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        ' Adds the action cell.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl1 = Me.__BuildControl__control198
        __ctrl.Add(__ctrl1)

    End Sub

    '''<summary>
    '''Control __BuildControl__control196.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control196() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ' First row of TableEmailHistory: actions above the grid.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control197(__ctrl.Cells)

        __BuildControl__control196 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control202.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control202(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Footer style for gvEmailHistory, with the same colours as the time-spent grid's footer.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(222, Byte), Integer))

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))

    End Sub

    '''<summary>
    '''Control __BuildControl__control203.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control203(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Row style for gvEmailHistory. No alignment is set here, unlike the time-spent grid's row
        ' style.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(255, Byte), Integer))

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))

    End Sub

    '''<summary>
    '''Control __BuildControl__control204.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control204(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Pager style, right-aligned, shown only if paging is enabled.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(255, Byte), Integer))

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Right

    End Sub

    '''<summary>
    '''Control __BuildControl__control205.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control205(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Selected-row style, applied to the row picked with the Select link.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(156, Byte), Integer))

        __ctrl.Font.Bold = True

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))

    End Sub

    '''<summary>
    '''Control __BuildControl__control206.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control206(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Header style: bold, light text, left-aligned.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))

        __ctrl.Font.Bold = True

        __ctrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

    End Sub

    '''<summary>
    '''Control __BuildControl__control207.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control207(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


        ' Alternating-row background.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))

    End Sub

    '''<summary>
    '''Control __BuildControlgvEmailHistory.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlgvEmailHistory() As System.Web.UI.WebControls.GridView

        Dim __ctrl As System.Web.UI.WebControls.GridView

        ' Builds the email-history grid, 798 pixels wide. Its columns come from the data bound by
        ' page code, since none are declared. The Select link posts back and marks a row as
        ' selected. PageSize 5 applies only if paging is turned on.
        __ctrl = New System.Web.UI.WebControls.GridView

        Me.gvEmailHistory = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "gvEmailHistory"

        __ctrl.AutoGenerateSelectButton = True

        __ctrl.BackColor = System.Drawing.Color.White

        __ctrl.BorderColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(255, Byte), Integer))

        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.None

        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(1, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.CellPadding = 3

        __ctrl.GridLines = System.Web.UI.WebControls.GridLines.Horizontal

        __ctrl.Height = New System.Web.UI.WebControls.Unit(20, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.PageSize = 5

        __ctrl.Width = New System.Web.UI.WebControls.Unit(798, System.Web.UI.WebControls.UnitType.Pixel)

        Me.__BuildControl__control202(__ctrl.FooterStyle)

        Me.__BuildControl__control203(__ctrl.RowStyle)

        Me.__BuildControl__control204(__ctrl.PagerStyle)

        Me.__BuildControl__control205(__ctrl.SelectedRowStyle)

        Me.__BuildControl__control206(__ctrl.HeaderStyle)

        Me.__BuildControl__control207(__ctrl.AlternatingRowStyle)

        __BuildControlgvEmailHistory = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control201.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control201() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ' Cell holding gvEmailHistory.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))

        Dim __ctrl1 As System.Web.UI.WebControls.GridView

        __ctrl1 = Me.__BuildControlgvEmailHistory

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))

        __BuildControl__control201 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control200.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control200(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        ' Adds the grid cell.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl1 = Me.__BuildControl__control201
        __ctrl.Add(__ctrl1)

    End Sub

    '''<summary>
    '''Control __BuildControl__control199.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control199() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ' Second row of TableEmailHistory.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control200(__ctrl.Cells)

        __BuildControl__control199 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control195.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control195(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableRowCollection)

        ' Actions row first, then the grid row.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableRow

        __ctrl1 = Me.__BuildControl__control196
        __ctrl.Add(__ctrl1)

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTableRow

        __ctrl2 = Me.__BuildControl__control199
        __ctrl.Add(__ctrl2)

    End Sub

    '''<summary>
    '''Control __BuildControlTableEmailHistory.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTableEmailHistory() As System.Web.UI.HtmlControls.HtmlTable

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTable

        ' Email-history table, 810 wide.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTable

        Me.TableEmailHistory = __ctrl

        __ctrl.ID = "TableEmailHistory"

        __ctrl.Width = "810"

        Me.__BuildControl__control195(__ctrl.Rows)

        __BuildControlTableEmailHistory = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control194.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control194() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ' Email History section cell spanning both columns: heading with a leading line break,
        ' linkButtonEmailHistory, an 808-pixel <hr>, then TableEmailHistory.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.ColSpan = 2

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 780px")

        __ctrl.VAlign = "top"

        __ctrl.Width = "290"

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <b><span class=""styleSubHeading"">&nbsp;<br />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            Email History&nbsp; <b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))

        Dim __ctrl1 As System.Web.UI.WebControls.LinkButton

        __ctrl1 = Me.__BuildControllinkButtonEmailHistory

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <hr style=""width: 808px"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </span>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTable

        __ctrl2 = Me.__BuildControlTableEmailHistory

        __parser.AddParsedSubObject(__ctrl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        __BuildControl__control194 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControl__control193.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control193(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        ' Adds the email-history cell.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell

        __ctrl1 = Me.__BuildControl__control194
        __ctrl.Add(__ctrl1)

    End Sub

    '''<summary>
    '''Control __BuildControl__control192.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control192() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ' Sixth row of TableCase.
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control193(__ctrl.Cells)

        __BuildControl__control192 = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControllinkButtonOtherCases.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllinkButtonOtherCases() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As System.Web.UI.WebControls.LinkButton

        ' Link placed in the Other Cases heading, styled like the other section links.
        __ctrl = New System.Web.UI.WebControls.LinkButton

        Me.linkButtonOtherCases = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "linkButtonOtherCases"

        __ctrl.Font.Bold = True

        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.XSmall

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("[hide]"))

        __BuildControllinkButtonOtherCases = __ctrl

    End Function

    '''<summary>
    '''Control __BuildControllstOtherCasesFromCallerEntryID.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllstOtherCasesFromCallerEntryID() As System.Web.UI.WebControls.ListBox

        Dim __ctrl As System.Web.UI.WebControls.ListBox

        ' Hidden list box of 96 by 19 pixels, like lstEmailHistoryEntryID. Its items live only on
        ' the server and in view state, and the browser never sees them.
        __ctrl = New System.Web.UI.WebControls.ListBox

        Me.lstOtherCasesFromCallerEntryID = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lstOtherCasesFromCallerEntryID"

        __ctrl.Height = New System.Web.UI.WebControls.Unit(19, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.Visible = False

        __ctrl.Width = New System.Web.UI.WebControls.Unit(96, System.Web.UI.WebControls.UnitType.Pixel)

        __BuildControllstOtherCasesFromCallerEntryID = __ctrl

    End Function



    ''' <summary>
    ''' Holds the static markup loaded once by the constructor. FrameworkInitialize passes it to
    ''' SetStringResourcePointer for each instance, and each CreateResourceBasedLiteralControl call
    ''' reads a slice of it. It is typed Object and only ever handed back to framework methods.
    ''' </summary>
    Private Shared __stringResource As Object

    ''' <summary>
    ''' Holds the wrapped dependency list built once by the constructor. FrameworkInitialize
    ''' registers it on each instance through AddWrappedFileDependencies.
    ''' </summary>
    Private Shared __fileDependencies As Object

    ''' <summary>
    ''' Builds a link whose literal &amp;nbsp; becomes its Text. HyperLink writes Text without
    ''' encoding, so it renders as a non-breaking space. With no NavigateUrl set, it has no target
    ''' until page code gives it one.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhlOtherCases() As HyperLink
        Dim ctrl As HyperLink = New HyperLink()
        hlOtherCases = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "hlOtherCases"
        ctrl.Font.Bold = True
        ctrl.Font.Size = FontUnit.Small
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
        Return ctrl
    End Function

    ''' <summary>
    ''' Right-aligned cell holding the hidden other-cases list and hlOtherCases. A style width of
    ''' 810px and a width="310" attribute are both emitted; browsers apply the style value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control214() As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 810px")
        cell.Width = "310"
        cell.Align = "right"
        Dim otherCasesList As ListBox
        Dim otherCasesLink As HyperLink
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        " & vbCrLf & "                                                        "))
        otherCasesList = __BuildControllstOtherCasesFromCallerEntryID()
        parser.AddParsedSubObject(otherCasesList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        otherCasesLink = __BuildControlhlOtherCases()
        parser.AddParsedSubObject(otherCasesLink)
        parser.AddParsedSubObject(New LiteralControl("&nbsp;&nbsp;" & vbCrLf & "                                                        " & vbCrLf & "                                                    "))
        Return cell
    End Function

    ''' <summary>
    ''' Adds the single cell of TableOtherCases' first row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control213(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control214()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control212() As HtmlTableRow
        ' First row of TableOtherCases: hidden list and link above the grid.
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control213(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control218(ByVal __ctrl As TableItemStyle)
        ' Footer style for gvOtherCases, with the same colours as the other two grids.
        __ctrl.BackColor = Color.FromArgb(181, 199, 222)
        __ctrl.ForeColor = Color.FromArgb(74, 60, 140)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control219(ByVal __ctrl As TableItemStyle)
        ' Row style for gvOtherCases, without an alignment.
        __ctrl.BackColor = Color.FromArgb(231, 231, 255)
        __ctrl.ForeColor = Color.FromArgb(74, 60, 140)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control220(ByVal __ctrl As TableItemStyle)
        ' Pager style, right-aligned, shown only when paging is on.
        __ctrl.BackColor = Color.FromArgb(231, 231, 255)
        __ctrl.ForeColor = Color.FromArgb(74, 60, 140)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control221(ByVal __ctrl As TableItemStyle)
        ' Selected-row style for gvOtherCases.
        __ctrl.BackColor = Color.FromArgb(115, 138, 156)
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = Color.FromArgb(247, 247, 247)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control222(ByVal __ctrl As TableItemStyle)
        ' Header style: bold, light text, left-aligned.
        __ctrl.BackColor = Color.FromArgb(74, 60, 140)
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = Color.FromArgb(247, 247, 247)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control223(ByVal __ctrl As TableItemStyle)
        ' Alternating-row background for gvOtherCases.
        __ctrl.BackColor = Color.FromArgb(247, 247, 247)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlgvOtherCases() As GridView
        ' Builds the other-cases grid with the same settings as gvEmailHistory: 798 pixels wide, a
        ' Select link, columns from the bound data, and a PageSize of 5 that only matters if
        ' paging is enabled.
        Dim grid As GridView = New GridView()
        gvOtherCases = grid
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "gvOtherCases"
        grid.AutoGenerateSelectButton = True
        grid.BackColor = Color.White
        grid.BorderColor = Color.FromArgb(231, 231, 255)
        grid.BorderStyle = BorderStyle.None
        grid.BorderWidth = New Unit(1.0R, UnitType.Pixel)
        grid.CellPadding = 3
        grid.GridLines = GridLines.Horizontal
        grid.Height = New Unit(20.0R, UnitType.Pixel)
        grid.PageSize = 5
        grid.Width = New Unit(798.0R, UnitType.Pixel)
        __BuildControl__control218(grid.FooterStyle)
        __BuildControl__control219(grid.RowStyle)
        __BuildControl__control220(grid.PagerStyle)
        __BuildControl__control221(grid.SelectedRowStyle)
        __BuildControl__control222(grid.HeaderStyle)
        __BuildControl__control223(grid.AlternatingRowStyle)
        Return grid
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control217() As HtmlTableCell
        ' Cell holding gvOtherCases, with the same dual width settings as the cell above it.
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 810px")
        cell.Width = "310"
        Dim otherCasesGrid As GridView
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        " & vbCrLf & "                                                        "))
        otherCasesGrid = __BuildControlgvOtherCases()
        parser.AddParsedSubObject(otherCasesGrid)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Return cell
    End Function

    ''' <summary>
    ''' Adds the grid cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control216(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control217()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control215() As HtmlTableRow
        ' Second row of TableOtherCases.
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control216(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control211(ByVal __ctrl As HtmlTableRowCollection)
        ' Link row first, then grid row.
        Dim firstRow As HtmlTableRow = __BuildControl__control212()
        __ctrl.Add(firstRow)
        Dim secondRow As HtmlTableRow = __BuildControl__control215()
        __ctrl.Add(secondRow)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlTableOtherCases() As HtmlTable
        ' Other-cases table, 810 wide.
        Dim table As HtmlTable = New HtmlTable()
        TableOtherCases = table
        table.ID = "TableOtherCases"
        table.Width = "810"
        __BuildControl__control211(table.Rows)
        Return table
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control210() As HtmlTableCell
        ' Other Cases section cell spanning both columns: resource markup for the heading,
        ' linkButtonOtherCases, an 808-pixel <hr>, then TableOtherCases.
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        cell.ColSpan = 2
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 780px")
        cell.VAlign = "top"
        cell.Width = "290"
        Dim otherCasesButton As LinkButton
        Dim otherCasesTable As HtmlTable
        Dim parser As IParserAccessor = cell
        ' Emits 261 characters from offset 32113 (31769 + 344).
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32113, 261, True))
        otherCasesButton = __BuildControllinkButtonOtherCases()
        parser.AddParsedSubObject(otherCasesButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </b></span></b>" & vbCrLf & "                                            <hr style=""width: 808px"" />" & vbCrLf & "                                            "))
        otherCasesTable = __BuildControlTableOtherCases()
        parser.AddParsedSubObject(otherCasesTable)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Return cell
    End Function

    ''' <summary>
    ''' Adds the other-cases cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control209(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control210()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control208() As HtmlTableRow
        ' Seventh row of TableCase.
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control209(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllinkButtonNotes() As LinkButton
        ' Link placed in the Notes heading, styled like the other section links.
        Dim ctrl As LinkButton = New LinkButton()
        linkButtonNotes = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "linkButtonNotes"
        ctrl.Font.Bold = True
        ctrl.Font.Size = FontUnit.XSmall
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("[hide]"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlspanAttachments16() As HtmlGenericControl
        ' First of two spans placed back to back, with no whitespace between them, before the
        ' Notes caption.
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
        spanAttachments16 = ctrl
        ctrl.ID = "spanAttachments16"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlspanAttachments17() As HtmlGenericControl
        ' Second span before the Notes caption.
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
        spanAttachments17 = ctrl
        ctrl.ID = "spanAttachments17"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblNotes() As Label
        ' Caption placed above the notes box.
        Dim ctrl As Label = New Label()
        lblNotes = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblNotes"
        ctrl.Text = "Notes"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNotes() As TextBox
        ' Builds the notes box: a multi-line <textarea>, 800 by 154 pixels, in the read-only
        ' colours. ReadOnly is not set, so edits made in it are posted back and loaded into Text.
        Dim ctrl As TextBox = New TextBox()
        txtNotes = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtNotes"
        ctrl.BackColor = Color.FromArgb(255, 255, 204)
        ctrl.BorderStyle = BorderStyle.Groove
        ctrl.Height = New Unit(154.0R, UnitType.Pixel)
        ctrl.TextMode = TextBoxMode.MultiLine
        ctrl.Width = New Unit(800.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control230() As HtmlTableCell
        ' First notes cell, spanning both columns: spans, caption, a <br />, then txtNotes, all
        ' inside a Verdana font wrapper whose opening and closing literals must stay paired.
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        cell.ColSpan = 2
        Dim firstSpan, secondSpan As HtmlGenericControl
        Dim notesLabel As Label
        Dim notesBox As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                        "))
        firstSpan = __BuildControlspanAttachments16()
        parser.AddParsedSubObject(firstSpan)
        secondSpan = __BuildControlspanAttachments17()
        parser.AddParsedSubObject(secondSpan)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        notesLabel = __BuildControllblNotes()
        parser.AddParsedSubObject(notesLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <br />" & vbCrLf & "                                                        "))
        notesBox = __BuildControltxtNotes()
        parser.AddParsedSubObject(notesBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </font>" & vbCrLf & "                                                    "))
        Return cell
    End Function

    ''' <summary>
    ''' Adds the notes cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control229(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control230()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control228() As HtmlTableRow
        ' First row of TableNotes.
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control229(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control233() As HtmlTableCell
        ' Right-aligned, top-aligned caption cell, 300 wide, holding the static text Add new
        ' comment followed by two line breaks.
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "text-align: right")
        cell.VAlign = "top"
        cell.Width = "300"
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        Add new comment<br />" & vbCrLf & "                                                        <br />" & vbCrLf & "                                                    "))
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNoteAdd() As TextBox
        ' Builds the new-comment box: a white multi-line <textarea> of 500 by 69 pixels, which
        ' marks it out from the tinted notes box above.
        Dim ctrl As TextBox = New TextBox()
        txtNoteAdd = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtNoteAdd"
        ctrl.BackColor = Color.White
        ctrl.BorderStyle = BorderStyle.Groove
        ctrl.Height = New Unit(69.0R, UnitType.Pixel)
        ctrl.TextMode = TextBoxMode.MultiLine
        ctrl.Width = New Unit(500.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control234() As HtmlTableCell
        ' Input cell, 500 wide, holding txtNoteAdd inside the Verdana font wrapper.
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        cell.Width = "500"
        Dim noteAddBox As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                        "))
        noteAddBox = __BuildControltxtNoteAdd()
        parser.AddParsedSubObject(noteAddBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </font>" & vbCrLf & "                                                    "))
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control232(ByVal __ctrl As HtmlTableCellCollection)
        ' Caption cell on the left, input cell on the right.
        Dim labelCell As HtmlTableCell = __BuildControl__control233()
        __ctrl.Add(labelCell)
        Dim inputCell As HtmlTableCell = __BuildControl__control234()
        __ctrl.Add(inputCell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control231() As HtmlTableRow
        ' Second row of TableNotes.
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control232(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control227(ByVal __ctrl As HtmlTableRowCollection)
        ' Existing notes row first, then the add-comment row.
        Dim firstRow As HtmlTableRow = __BuildControl__control228()
        __ctrl.Add(firstRow)
        Dim secondRow As HtmlTableRow = __BuildControl__control231()
        __ctrl.Add(secondRow)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlTableNotes() As HtmlTable
        ' Notes table, 810 wide.
        Dim table As HtmlTable = New HtmlTable()
        TableNotes = table
        table.ID = "TableNotes"
        table.Width = "810"
        __BuildControl__control227(table.Rows)
        Return table
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control226() As HtmlTableCell
        ' Notes section cell spanning both columns: heading, linkButtonNotes, an 808-pixel <hr>,
        ' then TableNotes.
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        cell.ColSpan = 2
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 780px")
        cell.VAlign = "top"
        cell.Width = "290"
        Dim notesButton As LinkButton
        Dim notesTable As HtmlTable
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <b><span class=""styleSubHeading"">Notes&nbsp; <b>" & vbCrLf & "                                            "))
        notesButton = __BuildControllinkButtonNotes()
        parser.AddParsedSubObject(notesButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </b>" & vbCrLf & "                                            <hr style=""width: 808px"" />" & vbCrLf & "                                            </span>" & vbCrLf & "                                            "))
        notesTable = __BuildControlTableNotes()
        parser.AddParsedSubObject(notesTable)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </b>" & vbCrLf & "                                        "))
        Return cell
    End Function

    ''' <summary>
    ''' Adds the notes cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control225(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control226()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control224() As HtmlTableRow
        ' Eighth and last row of TableCase.
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control225(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As HtmlTableRowCollection)
        ' Adds the eight TableCase rows in render order: action buttons, case metadata, caller and
        ' problem columns, spacer, time spent, email history, other cases, notes. Reordering these
        ' calls reorders the page sections.
        Dim row1 As HtmlTableRow = __BuildControl__control4()
        __ctrl.Add(row1)
        Dim row2 As HtmlTableRow = __BuildControl__control7()
        __ctrl.Add(row2)
        Dim row3 As HtmlTableRow = __BuildControl__control10()
        __ctrl.Add(row3)
        Dim row4 As HtmlTableRow = __BuildControl__control175()
        __ctrl.Add(row4)
        Dim row5 As HtmlTableRow = __BuildControl__control178()
        __ctrl.Add(row5)
        Dim row6 As HtmlTableRow = __BuildControl__control192()
        __ctrl.Add(row6)
        Dim row7 As HtmlTableRow = __BuildControl__control208()
        __ctrl.Add(row7)
        Dim row8 As HtmlTableRow = __BuildControl__control224()
        __ctrl.Add(row8)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlTableCase() As HtmlTable
        ' Builds the main case table, 100% wide. TemplateControl is set to the page, as for the
        ' other controls built directly in the panel template.
        Dim table As HtmlTable = New HtmlTable()
        TableCase = table
        table.TemplateControl = Me
        table.ID = "TableCase"
        table.Width = "100%"
        __BuildControl__control3(table.Rows)
        Return table
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        ' Builds the body of the update panel. UpdatePanelCase passes this method to a
        ' CompiledTemplateBuilder, so it runs when the panel instantiates its content template,
        ' with __ctrl being the panel's content container, and not when the panel itself is
        ' created. Every member assigned by the builders it calls, from TopHeader down to the
        ' notes controls, stays Nothing until then.
        Dim headerCtrl As Global.ASP.header
        Dim busyImage As HtmlImage
        Dim timeOutSpan As HtmlGenericControl
        Dim subjectLabel As Label
        Dim subjectBox As TextBox
        Dim editor As InnovaStudio.WYSIWYGEditor
        Dim warningLabel As Label
        Dim attachmentsSpan As HtmlGenericControl
        Dim caseTable As HtmlTable
        Dim parser As IParserAccessor = __ctrl
        ' The first literal opens a table with a width="800" cell that holds the header; the
        ' subject box, editor and warning label are sized to that width.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <table cellpadding=""4"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td width=""800"" valign=""top"" bgcolor=""#FFFFFF"">" & vbCrLf & "                        "))
        headerCtrl = __BuildControlTopHeader()
        parser.AddParsedSubObject(headerCtrl)
        ' Emits 532 characters from offset 32374 (32113 + 261), after the header.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32374, 532, True))
        busyImage = __BuildControlbusyCase()
        parser.AddParsedSubObject(busyImage)
        ' Emits 490 characters from offset 32906 (32374 + 532), after busyCase.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32906, 490, True))
        timeOutSpan = __BuildControlspanTimeOutCase()
        parser.AddParsedSubObject(timeOutSpan)
        ' Emits 465 characters from offset 33396 (32906 + 490), after the timeout span.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33396, 465, True))
        subjectLabel = __BuildControllblSubject()
        parser.AddParsedSubObject(subjectLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <br>"))
        subjectBox = __BuildControltxtSubject()
        parser.AddParsedSubObject(subjectBox)
        parser.AddParsedSubObject(New LiteralControl("<br><br>" & vbCrLf & "                                "))
        editor = __BuildControloEdit1()
        parser.AddParsedSubObject(editor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                " & vbCrLf & "                            <br>" & vbCrLf & "                            "))
        warningLabel = __BuildControllblCaseWarning()
        parser.AddParsedSubObject(warningLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    " & vbCrLf & "                                    <br />" & vbCrLf & "                            " & vbCrLf & "                            "))
        attachmentsSpan = __BuildControlspanAttachments()
        parser.AddParsedSubObject(attachmentsSpan)
        parser.AddParsedSubObject(New LiteralControl("<br><br>" & vbCrLf & "                                "))
        caseTable = __BuildControlTableCase()
        parser.AddParsedSubObject(caseTable)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control236() As AsyncPostBackTrigger
        ' Trigger linking TimerLoadCase's Tick event to the panel. It finds the timer by the ID
        ' string, so renaming TimerLoadCase's ID without changing this value makes the trigger
        ' fail to find its control.
        Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
        trigger.ControlID = "TimerLoadCase"
        trigger.EventName = "Tick"
        Return trigger
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control235(ByVal __ctrl As UpdatePanelTriggerCollection)
        ' Adds the only trigger the panel declares; controls inside the template still trigger the
        ' panel by default.
        Dim trigger As AsyncPostBackTrigger = __BuildControl__control236()
        __ctrl.Add(trigger)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanelCase() As UpdatePanel
        ' Builds the update panel that holds all case content. No UpdateMode is set, so the
        ' default of Always applies and the panel re-renders on every asynchronous postback on the
        ' page, including each timer Tick. The template and triggers are set before the panel is
        ' added to the form.
        Dim panel As UpdatePanel = New UpdatePanel()
        UpdatePanelCase = panel
        ' Wraps __BuildControl__control2 in a CompiledTemplateBuilder, so the panel body is built
        ' through the template mechanism when the panel instantiates it, rather than at this
        ' point.
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control2))
        panel.ID = "UpdatePanelCase"
        __BuildControl__control235(panel.Triggers)
        Return panel
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlFooter() As Global.ASP.footer
        ' Builds the footer user control. It is added to the form after the panel, outside it, so
        ' asynchronous postbacks do not re-render it.
        Dim ctrl As Global.ASP.footer = New Global.ASP.footer()
        Footer = ctrl
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "Footer"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlForm1() As HtmlForm
        ' Builds the page's form in this order: ScriptManager first, then the timer inside a
        ' <div>, then the update panel, a resource block and the footer. The ScriptManager has to
        ' come before the timer and the panel, as both look for it when they initialize.
        Dim form As HtmlForm = New HtmlForm()
        Form1 = form
        form.ID = "Form1"
        Dim scriptManager As ScriptManager
        Dim loadTimer As Global.System.Web.UI.Timer
        Dim casePanel As UpdatePanel
        Dim footerCtrl As Global.ASP.footer
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        scriptManager = __BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div>" & vbCrLf & "                "))
        loadTimer = __BuildControlTimerLoadCase()
        parser.AddParsedSubObject(loadTimer)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "               "))
        casePanel = __BuildControlUpdatePanelCase()
        parser.AddParsedSubObject(casePanel)
        ' Emits 325 characters from offset 33861 (33396 + 465), between the panel and the footer.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33861, 325, True))
        footerCtrl = __BuildControlFooter()
        parser.AddParsedSubObject(footerCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "           "))
        Return form
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As loadcase_aspx)
        ' Builds the whole page: turns off event validation, applies culture settings, then adds
        ' the leading markup, the form, and the closing </body></html>. With EnableEventValidation
        ' False, the page accepts posted values for list controls even when they were not among
        ' the rendered items.
        __ctrl.EnableEventValidation = False
        ' InitializeCulture runs before any control is created, so culture settings are in force
        ' for everything built below.
        InitializeCulture()
        Dim pageForm As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        ' Emits 1803 characters from offset 34186 (33861 + 325). This last block in the resource
        ' chain is the first markup written to the response, ahead of the form.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34186, 1803, True))
        pageForm = __BuildControlForm1()
        parser.AddParsedSubObject(pageForm)
        ' Closes the body and html elements after the form; the matching opening tags are part of
        ' the markup emitted before the form.
        parser.AddParsedSubObject(New LiteralControl("     " & vbCrLf & "    </body>" & vbCrLf & "</html>"))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        ' Order matters here: the base call runs first, then the string resource pointer is set,
        ' because every resource-based literal built inside __BuildControlTree reads from it. The
        ' tree is built next, and the file dependencies are registered last. Both shared fields
        ' come from the constructor, which has already run for this instance.
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblMobile() As Label
        ' Caption for the mobile number, placed after spanAttachments6 in the seventh caller row.
        Dim ctrl As New Label()
        Me.lblMobile = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMobile"
        ctrl.Text = "Mobile"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control49() As HtmlTableCell
        ' Caption cell for the mobile row. It uses spanAttachments6, whose builder sits earlier in
        ' the class, then the caption and a closing whitespace literal.
        Dim cell As New HtmlTableCell("td")
        cell.Align = "right"
        Dim span As HtmlGenericControl
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        span = Me.__BuildControlspanAttachments6()
        parser.AddParsedSubObject(span)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        lbl = Me.__BuildControllblMobile()
        parser.AddParsedSubObject(lbl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control50() As HtmlTableCell
        ' Spacer cell of the mobile row.
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerMobile() As TextBox
        ' Mobile number box, 200 by 18 pixels. The Integer sizes widen to Double, giving the same
        ' Unit as the 18.0R and 200.0R literals used elsewhere.
        Dim ctrl As New TextBox()
        Me.txtCallerMobile = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtCallerMobile"
        ctrl.Height = New Unit(18, UnitType.Pixel)
        ctrl.Width = New Unit(200, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control51() As HtmlTableCell
        ' Input cell for the mobile box, inside the Verdana font wrapper.
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim txt As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                            "))
        txt = Me.__BuildControltxtCallerMobile()
        parser.AddParsedSubObject(txt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </font>" & vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control48(ByVal __ctrl As HtmlTableCellCollection)
        ' Caption, spacer and input cells of the mobile row.
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control49()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control50()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control51()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control47() As HtmlTableRow
        ' Seventh caller row: mobile.
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control48(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlspanAttachments7() As HtmlGenericControl
        ' Span placed before the Company caption.
        Dim ctrl As New HtmlGenericControl("span")
        Me.spanAttachments7 = ctrl
        ctrl.ID = "spanAttachments7"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblCompany() As Label
        ' Caption for the company box.
        Dim ctrl As New Label()
        Me.lblCompany = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblCompany"
        ctrl.Text = "Company"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control54() As HtmlTableCell
        ' Caption cell for the company row. It uses the CSS class style22 instead of the right
        ' alignment set on the earlier caption cells, so its alignment comes from that class.
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "style22")
        Dim span As HtmlGenericControl
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        span = Me.__BuildControlspanAttachments7()
        parser.AddParsedSubObject(span)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        lbl = Me.__BuildControllblCompany()
        parser.AddParsedSubObject(lbl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control55() As HtmlTableCell
        ' Spacer cell of the company row.
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerCompany() As TextBox
        ' Company name box, 200 by 18 pixels.
        Dim ctrl As New TextBox()
        Me.txtCallerCompany = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtCallerCompany"
        ctrl.Height = New Unit(18, UnitType.Pixel)
        ctrl.Width = New Unit(200, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control56() As HtmlTableCell
        ' Input cell for the company box, inside the Verdana font wrapper.
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim txt As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                            "))
        txt = Me.__BuildControltxtCallerCompany()
        parser.AddParsedSubObject(txt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </font>" & vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control53(ByVal __ctrl As HtmlTableCellCollection)
        ' Cells of the company row.
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control54()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control55()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control56()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control52() As HtmlTableRow
        ' Eighth caller row: company.
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control53(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlspanAttachments8() As HtmlGenericControl
        ' Span placed before the Department caption.
        Dim ctrl As New HtmlGenericControl("span")
        Me.spanAttachments8 = ctrl
        ctrl.ID = "spanAttachments8"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblDepartment() As Label
        ' Caption for the department drop-down.
        Dim ctrl As New Label()
        Me.lblDepartment = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblDepartment"
        ctrl.Text = "Department"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control59() As HtmlTableCell
        ' Caption cell for the department row, with class style22 like the company row.
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "style22")
        Dim span As HtmlGenericControl
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        span = Me.__BuildControlspanAttachments8()
        parser.AddParsedSubObject(span)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        lbl = Me.__BuildControllblDepartment()
        parser.AddParsedSubObject(lbl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control60() As HtmlTableCell
        ' Spacer cell of the department row.
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlddlCallerDepartment() As DropDownList
        ' Department drop-down, 205 by 22 pixels, with no items and no AutoPostBack, so its
        ' choices come from page code.
        Dim ctrl As New DropDownList()
        Me.ddlCallerDepartment = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlCallerDepartment"
        ctrl.Height = New Unit(22, UnitType.Pixel)
        ctrl.Width = New Unit(205, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control61() As HtmlTableCell
        ' Input cell for the department list. There is no font wrapper, as with the other
        ' drop-down cells in TableCaller.
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim ddl As DropDownList
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        ddl = Me.__BuildControlddlCallerDepartment()
        parser.AddParsedSubObject(ddl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control58(ByVal __ctrl As HtmlTableCellCollection)
        ' Cells of the department row.
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control59()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control60()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control61()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control57() As HtmlTableRow
        ' Ninth and last caller row: department.
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control58(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control13(ByVal __ctrl As HtmlTableRowCollection)
        ' Adds the nine caller rows in order: caller type, existing email, new email, name,
        ' address, phone, mobile, company, department. As with the custom fields, the order of
        ' these calls, not the builder numbers, decides the layout.
        Dim row1 As HtmlTableRow = Me.__BuildControl__control14()
        __ctrl.Add(row1)
        Dim row2 As HtmlTableRow = Me.__BuildControl__control22()
        __ctrl.Add(row2)
        Dim row3 As HtmlTableRow = Me.__BuildControl__control27()
        __ctrl.Add(row3)
        Dim row4 As HtmlTableRow = Me.__BuildControl__control32()
        __ctrl.Add(row4)
        Dim row5 As HtmlTableRow = Me.__BuildControl__control37()
        __ctrl.Add(row5)
        Dim row6 As HtmlTableRow = Me.__BuildControl__control42()
        __ctrl.Add(row6)
        Dim row7 As HtmlTableRow = Me.__BuildControl__control47()
        __ctrl.Add(row7)
        Dim row8 As HtmlTableRow = Me.__BuildControl__control52()
        __ctrl.Add(row8)
        Dim row9 As HtmlTableRow = Me.__BuildControl__control57()
        __ctrl.Add(row9)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTableCaller() As HtmlTable
        ' Caller table, 300 wide with no border, padding or spacing, placed under the Caller
        ' Information heading. Page code can hide the whole caller block through this member.
        Dim ctrl As New HtmlTable()
        Me.TableCaller = ctrl
        ctrl.ID = "TableCaller"
        ctrl.Border = 0
        ctrl.CellPadding = 0
        ctrl.CellSpacing = 0
        ctrl.Width = "300"
        Me.__BuildControl__control13(ctrl.Rows)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllinkButtonMyFields() As LinkButton
        ' Link placed in the My Fields heading, styled like the other section links.
        Dim ctrl As New LinkButton()
        Me.linkButtonMyFields = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "linkButtonMyFields"
        ctrl.Font.Bold = True
        ctrl.Font.Size = FontUnit.XSmall
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("[hide]"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField1() As Label
        ' Caption for custom field 1, the first row of TableMyFields.
        Dim ctrl As New Label()
        Me.lblMyField1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMyField1"
        ctrl.Text = "My Field1"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control65() As HtmlTableCell
        ' Caption cell for field 1, with no leading &nbsp;.
        Dim cell As New HtmlTableCell("td")
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        lbl = Me.__BuildControllblMyField1()
        parser.AddParsedSubObject(lbl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control66() As HtmlTableCell
        ' Spacer cell for field 1: 26 by 6 pixels, right-aligned.
        Dim cell As New HtmlTableCell("td")
        cell.Height = "26px"
        cell.Align = "right"
        cell.Width = "6px"
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        &nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtMyField1() As TextBox
        ' Text box for field 1, 200 by 18 pixels.
        Dim ctrl As New TextBox()
        Me.txtMyField1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtMyField1"
        ctrl.Height = New Unit(18, UnitType.Pixel)
        ctrl.Width = New Unit(200, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control67() As HtmlTableCell
        ' Input cell for field 1, styleData class and no font wrapper.
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim txt As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        txt = Me.__BuildControltxtMyField1()
        parser.AddParsedSubObject(txt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control64(ByVal __ctrl As HtmlTableCellCollection)
        ' Cells of custom-field row 1.
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control65()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control66()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control67()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control63() As HtmlTableRow
        ' First custom-field row, added first by __BuildControl__control62.
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control64(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField2() As Label
        ' Caption for custom field 2.
        Dim ctrl As New Label()
        Me.lblMyField2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMyField2"
        ctrl.Text = "My Field2"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control70() As HtmlTableCell
        ' Caption cell for field 2, with no leading &nbsp;.
        Dim cell As New HtmlTableCell("td")
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        lbl = Me.__BuildControllblMyField2()
        parser.AddParsedSubObject(lbl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control71() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Height = "26px"
        cell.Align = "right"
        cell.Width = "6px"
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        &nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtMyField2() As TextBox
        ' Text box for field 2, the same size as field 1.
        Dim ctrl As New TextBox()
        Me.txtMyField2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtMyField2"
        ctrl.Height = New Unit(18, UnitType.Pixel)
        ctrl.Width = New Unit(200, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control72() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim txt As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        txt = Me.__BuildControltxtMyField2()
        parser.AddParsedSubObject(txt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control69(ByVal __ctrl As HtmlTableCellCollection)
        ' Cells of custom-field row 2.
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control70()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control71()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control72()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control68() As HtmlTableRow
        ' Second custom-field row.
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control69(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField3() As Label
        ' Caption for custom field 3.
        Dim ctrl As New Label()
        Me.lblMyField3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMyField3"
        ctrl.Text = "My Field3"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control75() As HtmlTableCell
        ' Caption cell for field 3. Unlike fields 1 and 2, its leading literal includes &nbsp;,
        ' which indents the caption by one space.
        Dim cell As New HtmlTableCell("td")
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        &nbsp;"))
        lbl = Me.__BuildControllblMyField3()
        parser.AddParsedSubObject(lbl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control76() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Height = "26px"
        cell.Align = "right"
        cell.Width = "6px"
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        &nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtMyField3() As TextBox
        ' Text box for field 3, the last text-box field before the three drop-down fields.
        Dim ctrl As New TextBox()
        Me.txtMyField3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtMyField3"
        ctrl.Height = New Unit(18, UnitType.Pixel)
        ctrl.Width = New Unit(200, UnitType.Pixel)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control77() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim txt As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        txt = Me.__BuildControltxtMyField3()
        parser.AddParsedSubObject(txt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control74(ByVal __ctrl As HtmlTableCellCollection)
        ' Cells of custom-field row 3.
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control75()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control76()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control77()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control73() As HtmlTableRow
        ' Third custom-field row.
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control74(row.Cells)
        Return row
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        ' Returns a fixed value that the framework uses as part of view-state validation for this
        ' page type. If it changed between one render and the postback that follows, view state
        ' produced under the old value would no longer validate.
        Dim hashCode As Integer = 928573338
        Return hashCode
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        ' Passes the request to Page.ProcessRequest, which runs the page life cycle:
        ' FrameworkInitialize builds the tree, then init, load, postback events and rendering
        ' follow.
        MyBase.ProcessRequest(context)
    End Sub
    End Class
End Namespace

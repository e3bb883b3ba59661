' Builds the server control tree for the case page at ~/loadmycase.aspx and stores each named
' control in the matching field inherited from _LoadMyCase. FrameworkInitialize points the page at
' its shared string resource and then calls __BuildControlTree, which adds static markup and
' Form1. Form1 holds a ScriptManager, a Timer that ticks every 7000 ms and UpdatePanelCase, whose
' content template builds the whole case view. Each __BuildControl method creates one control or
' list entry, sets its properties and returns it, and its caller adds the result to the parent in
' document order. The resource handle and the file-dependency list are shared: the first instance
' loads them once and every later instance reuses them.
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    ''' <summary>
    ''' This is the page class served for ~/loadmycase.aspx. It builds the control tree and assigns
    ''' the control fields. The fields and the handlers, TimerLoadCase_Tick and btnSubmit_Click
    ''' (bound there by Handles), come from _LoadMyCase, so page behaviour lives there.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class loadmycase_aspx
        Inherits Global._LoadMyCase

        ''' <summary>
        ''' Stays False until the first constructor run finishes its one-time setup. Instances
        ''' created after that skip the resource read and the dependency list and go straight to the
        ''' timeout line.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Handle to the page's string resource, shared by all instances. FrameworkInitialize
        ''' passes it to SetStringResourcePointer so each CreateResourceBasedLiteralControl call can
        ''' take a block of static markup out of it by offset and length.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Wrapped form of the three virtual paths listed in the constructor. FrameworkInitialize
        ''' registers it on each instance, so a change to any of those files invalidates the built
        ''' page.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' Runs once per page instance. It always sets the app-relative path and the script
        ''' timeout. Only while the shared flag is still False does it read the string resource and
        ''' build the dependency list, so that work happens for the first instance alone.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/loadmycase.aspx"
            If Not loadmycase_aspx.__initialized Then
                loadmycase_aspx.__stringResource = Me.ReadStringResource()
                ' An upper bound of 2 gives three slots, indexes 0 to 2: the markup file, its code
                ' file and the timeout user control that TimeOut2 is built from. Adding a
                ' dependency means raising the bound as well as adding a slot.
                Dim dependencies(2) As String
                dependencies(0) = "~/loadmycase.aspx"
                dependencies(1) = "~/loadmycase.aspx.vb"
                dependencies(2) = "~/timeout.ascx"
                ' Stored in a shared field, so later instances reuse the same wrapped list instead
                ' of rebuilding it.
                loadmycase_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' Set last, after both shared values are assigned, so a True flag means both are
                ' already populated.
                loadmycase_aspx.__initialized = True
            End If
            ' ScriptTimeout is measured in seconds, and this line sits outside the guard, so it
            ' runs for every instance. Worked number: 30000000 / 86400 is about 347 days, far
            ' longer than any request takes, so long-running work on this page is not cut short by
            ' the request timeout.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Page_Load, Page_Unload and the handlers of the timer and the buttons are bound by Handles
        ''' in _LoadMyCase, so binding by name stays off; both would run them twice.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Creates the ScriptManager that the Timer and the UpdatePanel both need.
        ''' __BuildControlForm1 adds it to the form before either of them, and a page can hold only
        ''' one ScriptManager. The attribute on this builder and on every other one tells the
        ''' debugger to step over it when only user code is debugged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As New ScriptManager()
            Me.ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates TimerLoadCase and stores it in the inherited field. Interval is in milliseconds,
        ''' so 7000 means the browser raises Tick about every 7 seconds while the timer is enabled.
        ''' The trigger built in __BuildControl__control186 turns each Tick into an asynchronous
        ''' postback that refreshes UpdatePanelCase.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTimerLoadCase() As System.Web.UI.Timer
            Dim ctrl As New System.Web.UI.Timer()
            Me.TimerLoadCase = ctrl
            ctrl.ID = "TimerLoadCase"
            ctrl.Interval = 7000
            Dim parser As IParserAccessor = ctrl
            ' Adds the whitespace that sat between the timer's opening and closing tags. It holds
            ' no content.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the busyCase image and stores it in the inherited field so page code can reach
        ''' it. TemplateControl is set to this page so that the relative path images/red.gif
        ''' resolves against the page's folder. Border 0 writes a zero border attribute on the img
        ''' tag.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbusyCase() As HtmlImage
            Dim ctrl As New HtmlImage()
            Me.busyCase = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "busyCase"
            ctrl.Border = 0
            ctrl.Src = "images/red.gif"
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the case warning label, hidden by default, so it renders nothing until other
        ''' code sets Visible to True. ApplyStyleSheetSkin runs before the property assignments. Any
        ''' values from a stylesheet-theme skin are therefore overwritten by the explicit bold,
        ''' colour, text and width that follow. The same order holds in every skinnable builder
        ''' here, so keep new property assignments after that call.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblCaseWarning() As Label
            Dim ctrl As New Label()
            Me.lblCaseWarning = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseWarning"
            ctrl.Font.Bold = True
            ' The three-argument FromArgb takes red, green and blue and fixes alpha at 255. This
            ' gives an opaque colour with red 0, green 153 and blue 51.
            ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 153, 51)
            ctrl.Text = "Mandatory fields not filled!"
            ctrl.Visible = False
            ' A pixel Unit renders as a CSS width of 800px on the span element that a Label emits.
            ctrl.Width = New Unit(800, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the timeout user control in code rather than through LoadControl.
        ''' InitializeAsUserControl therefore has to run before the control joins the tree, because
        ''' it ties the control to the owning page and runs the control's own framework
        ''' initialisation. The ID is assigned only after that call.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTimeOut2() As timeout
            Dim ctrl As New timeout()
            Me.TimeOut2 = ctrl
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "TimeOut2"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the span that wraps TimeOut2. The user control comes from its own builder, which
        ''' also fills the TimeOut2 field. It is added between two whitespace literals, so the
        ''' span's children render in the order whitespace, user control, whitespace.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlspanTimeOutCase() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanTimeOutCase = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "spanTimeOutCase"
            Dim timeOutControl As timeout
            Dim parser As IParserAccessor = ctrl
            ' Children added through IParserAccessor render in the order they are added, so the
            ' position of each AddParsedSubObject call fixes where that piece appears in the HTML.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            timeOutControl = Me.__BuildControlTimeOut2()
            parser.AddParsedSubObject(timeOutControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates an empty span that is reachable through the spanCaseSubject field. It has no
        ''' children, so it renders as an empty span element unless other code gives it content.
        ''' Unlike spanTimeOutCase, it gets no TemplateControl assignment.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlspanCaseSubject() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanCaseSubject = ctrl
            ctrl.ID = "spanCaseSubject"
            Return ctrl
        End Function

        ''' <summary>
        ''' Same shape as spanCaseSubject. The cell builder places it after two line breaks, below
        ''' the subject span.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlspanCaseBody() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanCaseBody = ctrl
            ctrl.ID = "spanCaseBody"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the only cell of tableCaseBody's single row: the subject span wrapped in bold,
        ''' size-3 font markup, then two line breaks, then the body span. The literal before the
        ''' subject span opens the font and b tags and the literal after it closes them, so those
        ''' two literals must change together to keep the tags balanced.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.BgColor = "White"
            Dim subjectSpan, bodySpan As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                <font size=""3""><b>"))
            subjectSpan = Me.__BuildControlspanCaseSubject()
            parser.AddParsedSubObject(subjectSpan)
            ' Closes the bold and font tags opened two calls earlier, then adds the two line
            ' breaks that separate the subject from the body.
            parser.AddParsedSubObject(New LiteralControl("</b></font>" & vbCrLf & "                                                <br>" & vbCrLf & "                                                <br>"))
            bodySpan = Me.__BuildControlspanCaseBody()
            parser.AddParsedSubObject(bodySpan)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                <br>" & vbCrLf & "                                            "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the built cell to the Cells collection that __BuildControl__control4 passes in. The
        ''' collection belongs to the row, so this method returns nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As HtmlTableCellCollection)
            Dim bodyCell As HtmlTableCell = Me.__BuildControl__control6()
            __ctrl.Add(bodyCell)
        End Sub

        ''' <summary>
        ''' Creates the row and lets __BuildControl__control5 fill its Cells. Every table in this
        ''' class is built the same way: the table builder hands its Rows to a row-list method, and
        ''' each row builder hands its Cells to a cell-list method.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control5(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills tableCaseBody's Rows collection with its single row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As HtmlTableRowCollection)
            Dim bodyRow As HtmlTableRow = Me.__BuildControl__control4()
            __ctrl.Add(bodyRow)
        End Sub

        ''' <summary>
        ''' Creates the bordered table that frames the case subject and body, and stores it in
        ''' tableCaseBody. Border 1, CellPadding 6 and CellSpacing 0 render as HTML attributes.
        ''' Width is a plain attribute string, so 815px is written exactly as given.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltableCaseBody() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.tableCaseBody = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "tableCaseBody"
            ctrl.Border = 1
            ctrl.CellPadding = 6
            ctrl.CellSpacing = 0
            ctrl.Width = "815px"
            Me.__BuildControl__control3(ctrl.Rows)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates an empty span that the panel template places after tableCaseBody. Other code
        ''' reaches it through spanAttachments, and it renders empty until that code adds content.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlspanAttachments() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanAttachments = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "spanAttachments"
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a bold caption label that the panel template places directly before the editor.
        ''' The template follows it with a br tag, so the editor starts on its own line.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblNewDescription() As Label
            Dim ctrl As New Label()
            Me.lblNewDescription = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblNewDescription"
            ctrl.Font.Bold = True
            ctrl.Text = "Add description"
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the WYSIWYG editor control and stores it in oEdit1, sized 807 by 300 pixels.
        ''' scriptPath and UseTab are properties of the editor control itself, set here to the
        ''' relative path scripts/ and False. As with the other skinnable controls, TemplateControl
        ''' and ApplyStyleSheetSkin are set before the size properties.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControloEdit1() As InnovaStudio.WYSIWYGEditor
            Dim ctrl As New InnovaStudio.WYSIWYGEditor()
            Me.oEdit1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "oEdit1"
            ctrl.Height = New Unit(300, UnitType.Pixel)
            ctrl.scriptPath = "scripts/"
            ctrl.UseTab = False
            ctrl.Width = New Unit(807, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates TextBox1, a borderless box of 476 by 36 pixels with a grey fill. No TextMode is
        ''' set, so it stays single-line. Wrap only affects multiline boxes, so Wrap False changes
        ''' nothing visible here. Unlike the read-only boxes in this class, its posted text is
        ''' loaded back into Text on each postback.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTextBox1() As TextBox
            Dim ctrl As New TextBox()
            Me.TextBox1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "TextBox1"
            ctrl.BackColor = System.Drawing.Color.FromArgb(224, 223, 227)
            ctrl.BorderStyle = BorderStyle.None
            ctrl.Height = New Unit(36, UnitType.Pixel)
            ctrl.Width = New Unit(476, UnitType.Pixel)
            ctrl.Wrap = False
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates HiddenField1, which renders as a hidden input. Whatever value it holds in the
        ''' browser when the form is submitted is posted back and loaded into its Value property.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHiddenField1() As HiddenField
            Dim ctrl As New HiddenField()
            Me.HiddenField1 = ctrl
            ctrl.ID = "HiddenField1"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the cell that holds TextBox1 and HiddenField1 after a block of static markup
        ''' taken from the string resource. The cell has both a width attribute of 290 and an inline
        ''' style of width: 780px, and browsers give the CSS width precedence over the attribute.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 780px")
            ctrl.Width = "290"
            Dim descriptionBox As TextBox
            Dim hidden As HiddenField
            Dim parser As IParserAccessor = ctrl
            ' Reads markup from the shared string resource at offset 11248 with length 5797, and
            ' the True flag marks that text as ASCII-only. Each resource block used in this class
            ' starts where the previous one in this chain ends: 11248 + 5797 = 17045, the offset
            ' of the next block. The offsets must stay in step with the resource this page reads
            ' in its constructor.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11248, 5797, True))
            descriptionBox = Me.__BuildControlTextBox1()
            parser.AddParsedSubObject(descriptionBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
            hidden = Me.__BuildControlHiddenField1()
            parser.AddParsedSubObject(hidden)
            ' Adds a line break after the hidden field, then only indentation up to the cell's
            ' closing tag.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    <br>" & vbCrLf & "                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the TextBox1 and HiddenField1 cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As HtmlTableCellCollection)
            Dim editorCell As HtmlTableCell = Me.__BuildControl__control10()
            __ctrl.Add(editorCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the TextBox1 and HiddenField1 cell. It is the first row that
        ''' __BuildControl__control7 adds to TableCase.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control9(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates btnSubmit with the caption Escalate Case, 100 by 24 pixels. FontUnit wraps a
        ''' point-based Unit, so the button's font renders at 8pt.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSubmit() As Button
            Dim ctrl As New Button()
            Me.btnSubmit = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnSubmit"
            ctrl.Font.Size = New FontUnit(New Unit(8, UnitType.Point))
            ctrl.Height = New Unit(24, UnitType.Pixel)
            ctrl.Text = "Escalate Case"
            ctrl.Width = New Unit(100, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Built like btnSubmit, with the same size and font and the caption Re-Open Case. This
        ''' class attaches no event handler to it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlcmdReOpen() As Button
            Dim ctrl As New Button()
            Me.cmdReOpen = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdReOpen"
            ctrl.Font.Size = New FontUnit(New Unit(8, UnitType.Point))
            ctrl.Height = New Unit(24, UnitType.Pixel)
            ctrl.Text = "Re-Open Case"
            ctrl.Width = New Unit(100, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Built like the other two buttons but 140 pixels wide instead of 100. This class attaches
        ''' no event handler to it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlcmdDelete() As Button
            Dim ctrl As New Button()
            Me.cmdDelete = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdDelete"
            ctrl.Font.Size = New FontUnit(New Unit(8, UnitType.Point))
            ctrl.Height = New Unit(24, UnitType.Pixel)
            ctrl.Text = "Cancel / Withdraw Case"
            ctrl.Width = New Unit(140, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a hidden bold label whose starting text is the placeholder [SessionID]. Hidden
        ''' controls render no HTML, so that text never reaches the browser unless other code makes
        ''' the label visible.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblTechnicianEmail() As Label
            Dim ctrl As New Label()
            Me.lblTechnicianEmail = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblTechnicianEmail"
            ctrl.Font.Bold = True
            ctrl.Text = "[SessionID]"
            ctrl.Visible = False
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a hidden, empty label. It renders nothing, but hidden controls still take part
        ''' in view state, so a Text that page code assigns during a request is carried across
        ''' postbacks without being shown.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblCaseEntryID() As Label
            Dim ctrl As New Label()
            Me.lblCaseEntryID = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseEntryID"
            ctrl.Visible = False
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a hidden label built like lblCaseEntryID: no text and no rendered HTML, only a
        ''' server-side holder that other code reaches through lblSelectedCaseNumber.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblSelectedCaseNumber() As Label
            Dim ctrl As New Label()
            Me.lblSelectedCaseNumber = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblSelectedCaseNumber"
            ctrl.Visible = False
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the last of the four hidden labels in the button cell, with the same settings as
        ''' lblCaseEntryID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblTimeOut() As Label
            Dim ctrl As New Label()
            Me.lblTimeOut = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblTimeOut"
            ctrl.Visible = False
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the cell with the three buttons and the four hidden labels, separated by
        ''' indentation literals and two resource blocks. The final literal writes closing td, tr
        ''' and table tags whose opening tags come earlier in this cell's markup, so that markup and
        ''' this literal must stay paired.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 780px")
            ctrl.Width = "290"
            Dim submitButton, reOpenButton, deleteButton As Button
            Dim technicianEmailLabel, caseEntryIdLabel, selectedCaseNumberLabel, timeOutLabel As Label
            Dim parser As IParserAccessor = ctrl
            ' Takes the block at 17045 with length 301, which begins exactly where the block used
            ' for the TextBox1 cell ends (11248 + 5797 = 17045).
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17045, 301, True))
            submitButton = Me.__BuildControlbtnSubmit()
            parser.AddParsedSubObject(submitButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            reOpenButton = Me.__BuildControlcmdReOpen()
            parser.AddParsedSubObject(reOpenButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            deleteButton = Me.__BuildControlcmdDelete()
            parser.AddParsedSubObject(deleteButton)
            ' Takes the next block: 17045 + 301 = 17346, length 357. It sits between the Cancel /
            ' Withdraw button and the hidden labels.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17346, 357, True))
            technicianEmailLabel = Me.__BuildControllblTechnicianEmail()
            parser.AddParsedSubObject(technicianEmailLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            caseEntryIdLabel = Me.__BuildControllblCaseEntryID()
            parser.AddParsedSubObject(caseEntryIdLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            selectedCaseNumberLabel = Me.__BuildControllblSelectedCaseNumber()
            parser.AddParsedSubObject(selectedCaseNumberLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            timeOutLabel = Me.__BuildControllblTimeOut()
            parser.AddParsedSubObject(timeOutLabel)
            ' Closes the nested table at the end of the button cell. The outer HtmlTableCell then
            ' renders its own closing td after this literal.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & "                                                        </tr>" & vbCrLf & "                                                    </table>" & vbCrLf & "                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the button cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As HtmlTableCellCollection)
            Dim buttonCell As HtmlTableCell = Me.__BuildControl__control13()
            __ctrl.Add(buttonCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the button cell. It is the second row that __BuildControl__control7
        ''' adds to TableCase.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control12(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a read-only date box. With ReadOnly True the server does no processing of the
        ''' posted text, so the box shows only what server code sets and view state restores, never
        ''' what is typed in the browser.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDateCreated() As TextBox
            Dim ctrl As New TextBox()
            Me.txtDateCreated = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtDateCreated"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(200, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Same read-only, groove-bordered style as txtDateCreated, but 220 pixels wide instead of
        ''' 200.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCreatedBy() As TextBox
            Dim ctrl As New TextBox()
            Me.txtCreatedBy = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCreatedBy"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(220, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a large bold label whose inner markup is the single character #. A Label with no
        ''' child controls takes a LiteralControl passed to AddParsedSubObject as its Text instead
        ''' of keeping it as a child, so Text starts as # and page code can replace it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblCaseType() As Label
            Dim ctrl As New Label()
            Me.lblCaseType = ctrl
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
        ''' Built like lblCaseType but at XXLarge size. Its Text also starts as # through the same
        ''' literal-to-Text step.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblCaseNumber() As Label
            Dim ctrl As New Label()
            Me.lblCaseNumber = ctrl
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
        ''' Read-only box built like txtDateCreated, 200 pixels wide.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtLastModified() As TextBox
            Dim ctrl As New TextBox()
            Me.txtLastModified = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtLastModified"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(200, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Read-only box built like txtCreatedBy, 220 pixels wide.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtOrigin() As TextBox
            Dim ctrl As New TextBox()
            Me.txtOrigin = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtOrigin"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(220, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a caption label that starts as Date Closed. Because it is a server control, page
        ''' code can change the text or hide it along with txtDateClosed.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblClosedDate() As Label
            Dim ctrl As New Label()
            Me.lblClosedDate = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblClosedDate"
            ctrl.Text = "Date Closed"
            Return ctrl
        End Function

        ''' <summary>
        ''' Read-only box, 220 pixels wide. It sits alone in the 224px cell opened by the literal
        ''' before it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDateClosed() As TextBox
            Dim ctrl As New TextBox()
            Me.txtDateClosed = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtDateClosed"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(220, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the cell holding the creation, modification, origin and closing fields, together
        ''' with the case type and case number labels. Five resource blocks and several literals
        ''' alternate with the controls, so the layout of the nested table is split across both
        ''' kinds of markup. The closing tr and table literal at the end pairs with tags opened
        ''' earlier in this cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "100%"
            Dim dateCreatedBox, createdByBox As TextBox
            Dim caseTypeLabel, caseNumberLabel As Label
            Dim lastModifiedBox, originBox As TextBox
            Dim closedDateLabel As Label
            Dim dateClosedBox As TextBox
            Dim parser As IParserAccessor = ctrl
            ' Takes the block at 17703, which is 17346 + 357, so it follows the last block used by
            ' the button cell.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17703, 524, True))
            dateCreatedBox = Me.__BuildControltxtDateCreated()
            parser.AddParsedSubObject(dateCreatedBox)
            ' Takes the next block: 17703 + 524 = 18227, length 449.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18227, 449, True))
            createdByBox = Me.__BuildControltxtCreatedBy()
            parser.AddParsedSubObject(createdByBox)
            ' Ends the cell holding the creation fields and opens a centred cell, three rows tall,
            ' for the case type and case number labels.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & "                                                            <td align=""center"" rowspan=""3"" valign=""top"">" & vbCrLf & "                                                                "))
            caseTypeLabel = Me.__BuildControllblCaseType()
            parser.AddParsedSubObject(caseTypeLabel)
            ' Adds a line break and the fixed caption Case Number between the two labels. This
            ' caption is literal text, not a control, so page code cannot change it.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                <br />" & vbCrLf & "                                                                Case Number<br />" & vbCrLf & "                                                                "))
            caseNumberLabel = Me.__BuildControllblCaseNumber()
            parser.AddParsedSubObject(caseNumberLabel)
            ' Takes the next block: 18227 + 449 = 18676, length 581. Resource markup resumes after
            ' the case number label.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18676, 581, True))
            lastModifiedBox = Me.__BuildControltxtLastModified()
            parser.AddParsedSubObject(lastModifiedBox)
            ' Takes the next block: 18676 + 581 = 19257, length 445.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19257, 445, True))
            originBox = Me.__BuildControltxtOrigin()
            parser.AddParsedSubObject(originBox)
            ' Takes the next block: 19257 + 445 = 19702, length 717.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19702, 717, True))
            closedDateLabel = Me.__BuildControllblClosedDate()
            parser.AddParsedSubObject(closedDateLabel)
            ' Closes the cell holding lblClosedDate and opens a 224px-wide cell for txtDateClosed.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & "                                                            <td width=""224px"">" & vbCrLf & "                                                                "))
            dateClosedBox = Me.__BuildControltxtDateClosed()
            parser.AddParsedSubObject(dateClosedBox)
            ' Closes the last row and the nested dates table, which leaves the outer cell ready
            ' for its own closing tag.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & "                                                        </tr>" & vbCrLf & "                                                    </table>" & vbCrLf & "                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the dates cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As HtmlTableCellCollection)
            Dim datesCell As HtmlTableCell = Me.__BuildControl__control16()
            __ctrl.Add(datesCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the dates cell. It is the third row that __BuildControl__control7
        ''' adds to TableCase.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control15(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label Email. It is the only caption in TableCaller built as a server
        ''' control; Name, Address, Phone, Mobile, Company and Department are plain literal text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblCallerEmailNew() As Label
            Dim ctrl As New Label()
            Me.lblCallerEmailNew = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCallerEmailNew"
            ctrl.Text = "Email"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the right-aligned caption cell of the email row, holding lblCallerEmailNew
        ''' followed by a line break.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim emailLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
            emailLabel = Me.__BuildControllblCallerEmailNew()
            parser.AddParsedSubObject(emailLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        <br />" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds a spacer cell that holds only a non-breaking space, keeping a gap between the
        ''' caption and value columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        &nbsp;" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a read-only email box with a yellow fill and a groove border. Its posted text is
        ''' not processed on postback.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCallerEmail() As TextBox
            Dim ctrl As New TextBox()
            Me.txtCallerEmail = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCallerEmail"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell of the email row. The class attribute styleData is written
        ''' directly onto the td, and the font tags opened before the box are closed right after it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim emailBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                                        "))
            emailBox = Me.__BuildControltxtCallerEmail()
            parser.AddParsedSubObject(emailBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </font>" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the three cells of the email row in order: caption, spacer, value. Every caller row
        ''' in TableCaller follows this three-cell layout, so a new row must keep three cells to
        ''' line up with the others.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control22(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control23()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control24()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control25()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the email row, the first of the seven rows in TableCaller.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control22(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds a caption cell whose text, Name, is literal markup followed by two line breaks,
        ''' so it cannot be changed from page code.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        Name<br />" & vbCrLf & "                                                                        <br />" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds a spacer cell with two non-breaking spaces, one more than the spacer cells in the
        ''' other caller rows.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        &nbsp;&nbsp;" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates an editable name box. There is no ReadOnly setting and no fill colour, so the
        ''' text posted from the browser is loaded back into Text on postback.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCallerName() As TextBox
            Dim ctrl As New TextBox()
            Me.txtCallerName = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCallerName"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtCallerName, wrapped in the same font markup as the other
        ''' caller value cells.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim nameBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                                        "))
            nameBox = Me.__BuildControltxtCallerName()
            parser.AddParsedSubObject(nameBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </font>" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the caption, spacer and value cells of the name row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control27(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control28()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control29()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control30()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the name row, the second row of TableCaller.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control27(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the Address caption cell. VAlign top keeps the caption at the top of a row made
        ''' taller by the 70-pixel multiline box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        Address" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the address row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        &nbsp;" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates an editable address box. MultiLine mode renders a textarea instead of an input,
        ''' and Height 70 gives it room for several lines.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCallerAddress() As TextBox
            Dim ctrl As New TextBox()
            Me.txtCallerAddress = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCallerAddress"
            ctrl.Height = New Unit(70, UnitType.Pixel)
            ctrl.TextMode = TextBoxMode.MultiLine
            ctrl.Width = New Unit(200, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtCallerAddress.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim addressBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                                        "))
            addressBox = Me.__BuildControltxtCallerAddress()
            parser.AddParsedSubObject(addressBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </font>" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the caption, spacer and value cells of the address row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control32(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control33()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control34()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control35()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the address row, the third row of TableCaller.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control32(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the Phone caption cell, top-aligned like the Address caption.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        Phone" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the phone row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        &nbsp;" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates an editable single-line phone box whose posted text loads back into Text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCallerPhone() As TextBox
            Dim ctrl As New TextBox()
            Me.txtCallerPhone = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCallerPhone"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtCallerPhone. Its opening literal indents a little deeper
        ''' than the other value cells, which only changes whitespace in the HTML.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim phoneBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                                            "))
            phoneBox = Me.__BuildControltxtCallerPhone()
            parser.AddParsedSubObject(phoneBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </font>" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the caption, spacer and value cells of the phone row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control37(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control38()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control39()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control40()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the phone row, the fourth row of TableCaller.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control37(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the Mobile caption cell. Unlike Address and Phone, it has no VAlign, so it takes
        ''' the default vertical alignment.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        Mobile" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the mobile row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        &nbsp;" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates an editable single-line mobile box, built like txtCallerPhone.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCallerMobile() As TextBox
            Dim ctrl As New TextBox()
            Me.txtCallerMobile = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCallerMobile"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtCallerMobile.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim mobileBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                                        "))
            mobileBox = Me.__BuildControltxtCallerMobile()
            parser.AddParsedSubObject(mobileBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </font>" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the caption, spacer and value cells of the mobile row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control42(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control43()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control44()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control45()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the mobile row, the fifth row of TableCaller.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control42(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the Company caption cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        Company" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the company row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        &nbsp;" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates an editable single-line company box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCallerCompany() As TextBox
            Dim ctrl As New TextBox()
            Me.txtCallerCompany = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCallerCompany"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtCallerCompany.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim companyBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                                        "))
            companyBox = Me.__BuildControltxtCallerCompany()
            parser.AddParsedSubObject(companyBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </font>" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the caption, spacer and value cells of the company row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control47(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control48()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control49()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control50()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the company row, the sixth row of TableCaller.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control47(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the Department caption cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        Department" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the department row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        &nbsp;" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a read-only department box, unlike the editable name, address, phone, mobile and
        ''' company boxes above it. Its posted text is ignored, so only server code sets what it
        ''' shows.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtCallerDepartment() As TextBox
            Dim ctrl As New TextBox()
            Me.txtCallerDepartment = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCallerDepartment"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtCallerDepartment.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim departmentBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                                        "))
            departmentBox = Me.__BuildControltxtCallerDepartment()
            parser.AddParsedSubObject(departmentBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </font>" & vbCrLf & "                                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the caption, spacer and value cells of the department row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control52(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control53()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control54()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control55()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the department row, the last row of TableCaller.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control52(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills TableCaller's Rows top to bottom in this order: email, name, address, phone,
        ''' mobile, company, department. The order of these Add calls is the order the rows render.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As HtmlTableRowCollection)
            Dim emailRow As HtmlTableRow = Me.__BuildControl__control21()
            __ctrl.Add(emailRow)
            Dim nameRow As HtmlTableRow = Me.__BuildControl__control26()
            __ctrl.Add(nameRow)
            Dim addressRow As HtmlTableRow = Me.__BuildControl__control31()
            __ctrl.Add(addressRow)
            Dim phoneRow As HtmlTableRow = Me.__BuildControl__control36()
            __ctrl.Add(phoneRow)
            Dim mobileRow As HtmlTableRow = Me.__BuildControl__control41()
            __ctrl.Add(mobileRow)
            Dim companyRow As HtmlTableRow = Me.__BuildControl__control46()
            __ctrl.Add(companyRow)
            Dim departmentRow As HtmlTableRow = Me.__BuildControl__control51()
            __ctrl.Add(departmentRow)
        End Sub

        ''' <summary>
        ''' Creates TableCaller, a 300-wide table with no border, padding or spacing. Its seven rows
        ''' come from __BuildControl__control20.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTableCaller() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.TableCaller = ctrl
            ctrl.ID = "TableCaller"
            ctrl.Border = 0
            ctrl.CellPadding = 0
            ctrl.CellSpacing = 0
            ctrl.Width = "300"
            Me.__BuildControl__control20(ctrl.Rows)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label for the first custom field, starting as My Field1. It is a
        ''' server control, so page code can rename or hide it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMyField1() As Label
            Dim ctrl As New Label()
            Me.lblMyField1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMyField1"
            ctrl.Text = "My Field1"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the right-aligned caption cell holding lblMyField1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim fieldLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldLabel = Me.__BuildControllblMyField1()
            parser.AddParsedSubObject(fieldLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds a right-aligned spacer cell, 6px wide and 26px high, that holds one non-breaking
        ''' space. Its height sets the minimum height of the field row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Height = "26px"
            ctrl.Width = "6px"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    &nbsp;"))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the first custom-field box, read-only with a yellow fill, 200 by 18 pixels. Its
        ''' posted text is ignored.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMyField1() As TextBox
            Dim ctrl As New TextBox()
            Me.txtMyField1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtMyField1"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtMyField1. Unlike the caller value cells, it has no font
        ''' wrapper, only the styleData class.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim fieldBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldBox = Me.__BuildControltxtMyField1()
            parser.AddParsedSubObject(fieldBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds caption, spacer and value cells for the first custom field. The same three-cell
        ''' pattern repeats for all ten fields in TableMyFields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control58(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control59()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control60()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control61()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the first custom field, the first of ten rows in TableMyFields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control57() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control58(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label for the second custom field, starting as My Field2.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMyField2() As Label
            Dim ctrl As New Label()
            Me.lblMyField2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMyField2"
            ctrl.Text = "My Field2"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the caption cell holding lblMyField2.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim fieldLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldLabel = Me.__BuildControllblMyField2()
            parser.AddParsedSubObject(fieldLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the second field row, 6px by 26px.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control65() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Height = "26px"
            ctrl.Width = "6px"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    &nbsp;"))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the second read-only custom-field box, built like txtMyField1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMyField2() As TextBox
            Dim ctrl As New TextBox()
            Me.txtMyField2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtMyField2"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtMyField2.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim fieldBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldBox = Me.__BuildControltxtMyField2()
            parser.AddParsedSubObject(fieldBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds caption, spacer and value cells for the second field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control63(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control64()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control65()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control66()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the second custom field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control63(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label for the third custom field, starting as My Field3.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMyField3() As Label
            Dim ctrl As New Label()
            Me.lblMyField3 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMyField3"
            ctrl.Text = "My Field3"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the caption cell for lblMyField3. Unlike the other nine caption cells, its
        ''' leading literal ends in a non-breaking space, so a space renders before the label.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim fieldLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    &nbsp;"))
            fieldLabel = Me.__BuildControllblMyField3()
            parser.AddParsedSubObject(fieldLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the third field row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Height = "26px"
            ctrl.Width = "6px"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    &nbsp;"))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the third read-only custom-field box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMyField3() As TextBox
            Dim ctrl As New TextBox()
            Me.txtMyField3 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtMyField3"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtMyField3.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control71() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim fieldBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldBox = Me.__BuildControltxtMyField3()
            parser.AddParsedSubObject(fieldBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds caption, spacer and value cells for the third field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control68(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control69()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control70()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control71()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the third custom field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control68(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label for the fourth custom field, starting as My Field4.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMyField4() As Label
            Dim ctrl As New Label()
            Me.lblMyField4 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMyField4"
            ctrl.Text = "My Field4"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the caption cell holding lblMyField4.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim fieldLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldLabel = Me.__BuildControllblMyField4()
            parser.AddParsedSubObject(fieldLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the fourth field row. From this row on, the spacer literal
        ''' also carries trailing indentation, which only changes whitespace.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Height = "26px"
            ctrl.Width = "6px"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    &nbsp;" & vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the fourth read-only custom-field box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMyField4() As TextBox
            Dim ctrl As New TextBox()
            Me.txtMyField4 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtMyField4"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtMyField4.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim fieldBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldBox = Me.__BuildControltxtMyField4()
            parser.AddParsedSubObject(fieldBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds caption, spacer and value cells for the fourth field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control73(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control74()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control75()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control76()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the fourth custom field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control73(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label for the fifth custom field, starting as My Field5.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMyField5() As Label
            Dim ctrl As New Label()
            Me.lblMyField5 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMyField5"
            ctrl.Text = "My Field5"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the caption cell holding lblMyField5.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control79() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim fieldLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldLabel = Me.__BuildControllblMyField5()
            parser.AddParsedSubObject(fieldLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the fifth field row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control80() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Height = "26px"
            ctrl.Width = "6px"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    &nbsp;" & vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the fifth read-only custom-field box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMyField5() As TextBox
            Dim ctrl As New TextBox()
            Me.txtMyField5 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtMyField5"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtMyField5.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control81() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim fieldBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldBox = Me.__BuildControltxtMyField5()
            parser.AddParsedSubObject(fieldBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds caption, spacer and value cells for the fifth field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control78(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control79()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control80()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control81()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the fifth custom field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control77() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control78(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label for the sixth custom field, starting as My Field6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMyField6() As Label
            Dim ctrl As New Label()
            Me.lblMyField6 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMyField6"
            ctrl.Text = "My Field6"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the caption cell holding lblMyField6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control84() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim fieldLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldLabel = Me.__BuildControllblMyField6()
            parser.AddParsedSubObject(fieldLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the sixth field row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control85() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Height = "26px"
            ctrl.Width = "6px"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    &nbsp;" & vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the sixth read-only custom-field box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMyField6() As TextBox
            Dim ctrl As New TextBox()
            Me.txtMyField6 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtMyField6"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtMyField6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim fieldBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldBox = Me.__BuildControltxtMyField6()
            parser.AddParsedSubObject(fieldBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds caption, spacer and value cells for the sixth field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control83(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control84()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control85()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control86()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the sixth custom field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control82() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control83(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label for the seventh custom field, starting as My Field7.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMyField7() As Label
            Dim ctrl As New Label()
            Me.lblMyField7 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMyField7"
            ctrl.Text = "My Field7"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the caption cell holding lblMyField7.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control89() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim fieldLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldLabel = Me.__BuildControllblMyField7()
            parser.AddParsedSubObject(fieldLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the seventh field row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control90() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Height = "26px"
            ctrl.Width = "6px"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    &nbsp;" & vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the seventh read-only custom-field box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMyField7() As TextBox
            Dim ctrl As New TextBox()
            Me.txtMyField7 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtMyField7"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtMyField7.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control91() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim fieldBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldBox = Me.__BuildControltxtMyField7()
            parser.AddParsedSubObject(fieldBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds caption, spacer and value cells for the seventh field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control88(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control89()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control90()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control91()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the seventh custom field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control87() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control88(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label for the eighth custom field, starting as My Field8.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMyField8() As Label
            Dim ctrl As New Label()
            Me.lblMyField8 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMyField8"
            ctrl.Text = "My Field8"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the caption cell holding lblMyField8.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control94() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim fieldLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldLabel = Me.__BuildControllblMyField8()
            parser.AddParsedSubObject(fieldLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the eighth field row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control95() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Height = "26px"
            ctrl.Width = "6px"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    &nbsp;" & vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the eighth read-only custom-field box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMyField8() As TextBox
            Dim ctrl As New TextBox()
            Me.txtMyField8 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtMyField8"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtMyField8.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control96() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim fieldBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldBox = Me.__BuildControltxtMyField8()
            parser.AddParsedSubObject(fieldBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds caption, spacer and value cells for the eighth field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control93(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control94()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control95()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control96()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the eighth custom field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control92() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control93(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label for the ninth custom field, starting as My Field9.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMyField9() As Label
            Dim ctrl As New Label()
            Me.lblMyField9 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMyField9"
            ctrl.Text = "My Field9"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the caption cell holding lblMyField9.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control99() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim fieldLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldLabel = Me.__BuildControllblMyField9()
            parser.AddParsedSubObject(fieldLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the ninth field row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control100() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Height = "26px"
            ctrl.Width = "6px"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    &nbsp;" & vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the ninth read-only custom-field box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMyField9() As TextBox
            Dim ctrl As New TextBox()
            Me.txtMyField9 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtMyField9"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtMyField9.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control101() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim fieldBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldBox = Me.__BuildControltxtMyField9()
            parser.AddParsedSubObject(fieldBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds caption, spacer and value cells for the ninth field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control98(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control99()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control100()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control101()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the ninth custom field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control97() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control98(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label for the tenth and last custom field, starting as My Field10.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMyField10() As Label
            Dim ctrl As New Label()
            Me.lblMyField10 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMyField10"
            ctrl.Text = "My Field10"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the caption cell holding lblMyField10.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control104() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim fieldLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldLabel = Me.__BuildControllblMyField10()
            parser.AddParsedSubObject(fieldLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the spacer cell of the tenth field row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control105() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Height = "26px"
            ctrl.Width = "6px"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    &nbsp;" & vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the tenth read-only custom-field box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMyField10() As TextBox
            Dim ctrl As New TextBox()
            Me.txtMyField10 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtMyField10"
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(200, UnitType.Pixel)
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the value cell for txtMyField10.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control106() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
            Dim fieldBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            fieldBox = Me.__BuildControltxtMyField10()
            parser.AddParsedSubObject(fieldBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds caption, spacer and value cells for the tenth field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control103(ByVal __ctrl As HtmlTableCellCollection)
            Dim captionCell As HtmlTableCell = Me.__BuildControl__control104()
            __ctrl.Add(captionCell)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control105()
            __ctrl.Add(spacerCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control106()
            __ctrl.Add(valueCell)
        End Sub

        ''' <summary>
        ''' Builds the row for the tenth custom field, the last row of TableMyFields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control102() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control103(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills TableMyFields with the ten field rows in order, Field1 to Field10. Each row is
        ''' built independently, so a row can be removed here without affecting the others, but its
        ''' label and box fields then stay Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control56(ByVal __ctrl As HtmlTableRowCollection)
            Dim field1Row As HtmlTableRow = Me.__BuildControl__control57()
            __ctrl.Add(field1Row)
            Dim field2Row As HtmlTableRow = Me.__BuildControl__control62()
            __ctrl.Add(field2Row)
            Dim field3Row As HtmlTableRow = Me.__BuildControl__control67()
            __ctrl.Add(field3Row)
            Dim field4Row As HtmlTableRow = Me.__BuildControl__control72()
            __ctrl.Add(field4Row)
            Dim field5Row As HtmlTableRow = Me.__BuildControl__control77()
            __ctrl.Add(field5Row)
            Dim field6Row As HtmlTableRow = Me.__BuildControl__control82()
            __ctrl.Add(field6Row)
            Dim field7Row As HtmlTableRow = Me.__BuildControl__control87()
            __ctrl.Add(field7Row)
            Dim field8Row As HtmlTableRow = Me.__BuildControl__control92()
            __ctrl.Add(field8Row)
            Dim field9Row As HtmlTableRow = Me.__BuildControl__control97()
            __ctrl.Add(field9Row)
            Dim field10Row As HtmlTableRow = Me.__BuildControl__control102()
            __ctrl.Add(field10Row)
        End Sub

        ''' <summary>
        ''' Creates TableMyFields with the same 300-wide, no-border, no-padding layout as
        ''' TableCaller, so the two tables line up when shown one after the other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTableMyFields() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.TableMyFields = ctrl
            ctrl.ID = "TableMyFields"
            ctrl.Border = 0
            ctrl.CellPadding = 0
            ctrl.CellSpacing = 0
            ctrl.Width = "300"
            Me.__BuildControl__control56(ctrl.Rows)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the read-only problem category box, 220 by 18 pixels.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtProblemCategory() As TextBox
            Dim ctrl As New TextBox()
            Me.txtProblemCategory = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtProblemCategory"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(220, UnitType.Pixel)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the read-only problem type box, built like txtProblemCategory.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtProblemType() As TextBox
            Dim ctrl As New TextBox()
            Me.txtProblemType = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtProblemType"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(220, UnitType.Pixel)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the read-only problem status box, built like txtProblemCategory.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtProblemStatus() As TextBox
            Dim ctrl As New TextBox()
            Me.txtProblemStatus = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtProblemStatus"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(220, UnitType.Pixel)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a ListItem with only Text set. When Value is left unset, a ListItem returns its
        ''' Text as Value, so this option posts the value Low.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control112() As ListItem
            Dim item As New ListItem()
            item.Text = "Low"
            Return item
        End Function

        ''' <summary>
        ''' Creates the Normal option. Its Value also falls back to its Text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control113() As ListItem
            Dim item As New ListItem()
            item.Text = "Normal"
            Return item
        End Function

        ''' <summary>
        ''' Creates the High option. Its Value also falls back to its Text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control114() As ListItem
            Dim item As New ListItem()
            item.Text = "High"
            Return item
        End Function

        ''' <summary>
        ''' Adds the three options in order, giving Low index 0, Normal index 1 and High index 2.
        ''' When nothing else selects an item, a DropDownList shows the first one, so the list
        ''' starts on Low.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control111(ByVal __ctrl As ListItemCollection)
            Dim lowItem As ListItem = Me.__BuildControl__control112()
            __ctrl.Add(lowItem)
            Dim normalItem As ListItem = Me.__BuildControl__control113()
            __ctrl.Add(normalItem)
            Dim highItem As ListItem = Me.__BuildControl__control114()
            __ctrl.Add(highItem)
        End Sub

        ''' <summary>
        ''' Creates ddlPriority, 100 by 22 pixels. It is not disabled, so the chosen option is
        ''' posted back and restored as the selection. Its items are added only after the ID and
        ''' size are set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlddlPriority() As DropDownList
            Dim ctrl As New DropDownList()
            Me.ddlPriority = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddlPriority"
            ctrl.Height = New Unit(22, UnitType.Pixel)
            ctrl.Width = New Unit(100, UnitType.Pixel)
            Me.__BuildControl__control111(ctrl.Items)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the top-aligned problem cell: category, type and status boxes, then the priority
        ''' list. Five resource blocks lie between them, continuing the chain: 19702 + 717 = 20419
        ''' is the first one used here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control110() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.VAlign = "top"
            Dim categoryBox, typeBox, statusBox As TextBox
            Dim priorityList As DropDownList
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20419, 731, True))
            categoryBox = Me.__BuildControltxtProblemCategory()
            parser.AddParsedSubObject(categoryBox)
            ' Takes the next block: 20419 + 731 = 21150, length 888.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21150, 888, True))
            typeBox = Me.__BuildControltxtProblemType()
            parser.AddParsedSubObject(typeBox)
            ' Takes the next block: 21150 + 888 = 22038, length 890.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22038, 890, True))
            statusBox = Me.__BuildControltxtProblemStatus()
            parser.AddParsedSubObject(statusBox)
            ' Takes the next block: 22038 + 890 = 22928, length 780.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22928, 780, True))
            priorityList = Me.__BuildControlddlPriority()
            parser.AddParsedSubObject(priorityList)
            ' Takes the block that closes the cell's markup: 22928 + 780 = 23708, length 306.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23708, 306, True))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the problem cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control109(ByVal __ctrl As HtmlTableCellCollection)
            Dim problemCell As HtmlTableCell = Me.__BuildControl__control110()
            __ctrl.Add(problemCell)
        End Sub

        ''' <summary>
        ''' Builds the problem row, the first of the three rows in tableProblem.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control108() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control109(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds a heading cell with the fixed text Technicians assigned to this case. ColSpan 2
        ''' lets it cover both cells of the row below it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control125() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.ColSpan = 2
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                            Technicians assigned to this case" & vbCrLf & "                                                                                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the heading cell as the only cell of the heading row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control124(ByVal __ctrl As HtmlTableCellCollection)
            Dim headingCell As HtmlTableCell = Me.__BuildControl__control125()
            __ctrl.Add(headingCell)
        End Sub

        ''' <summary>
        ''' Builds the heading row of tableTechniciansMultiple.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control123() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control124(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a read-only multiline box, 310 by 72 pixels, that lists technicians. It renders
        ''' as a textarea, and its posted text is ignored.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtTechnicianList() As TextBox
            Dim ctrl As New TextBox()
            Me.txtTechnicianList = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtTechnicianList"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(72, UnitType.Pixel)
            ctrl.TextMode = TextBoxMode.MultiLine
            ctrl.Width = New Unit(310, UnitType.Pixel)
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the left-aligned cell that wraps txtTechnicianList in Verdana font markup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control128() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "left"
            Dim technicianBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                            <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                                                            "))
            technicianBox = Me.__BuildControltxtTechnicianList()
            parser.AddParsedSubObject(technicianBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                            </font>" & vbCrLf & "                                                                                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds a left- and top-aligned cell that holds only whitespace. It fills the second
        ''' column under the two-column heading.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control129() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "left"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the list cell and the empty cell. Together they make the two columns that the
        ''' heading's ColSpan 2 covers.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control127(ByVal __ctrl As HtmlTableCellCollection)
            Dim listCell As HtmlTableCell = Me.__BuildControl__control128()
            __ctrl.Add(listCell)
            Dim emptyCell As HtmlTableCell = Me.__BuildControl__control129()
            __ctrl.Add(emptyCell)
        End Sub

        ''' <summary>
        ''' Builds the row holding the technician list.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control126() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control127(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills tableTechniciansMultiple with the heading row first, then the list row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control122(ByVal __ctrl As HtmlTableRowCollection)
            Dim headingRow As HtmlTableRow = Me.__BuildControl__control123()
            __ctrl.Add(headingRow)
            Dim listRow As HtmlTableRow = Me.__BuildControl__control126()
            __ctrl.Add(listRow)
        End Sub

        ''' <summary>
        ''' Creates tableTechniciansMultiple, left-aligned at full width. It is nested inside
        ''' TableTechnicians, which is nested in turn inside tableProblem.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltableTechniciansMultiple() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.tableTechniciansMultiple = ctrl
            ctrl.ID = "tableTechniciansMultiple"
            ctrl.Align = "left"
            ctrl.Width = "100%"
            Me.__BuildControl__control122(ctrl.Rows)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the cell that wraps tableTechniciansMultiple between whitespace literals.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control121() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim techniciansTable As HtmlTable
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            techniciansTable = Me.__BuildControltableTechniciansMultiple()
            parser.AddParsedSubObject(techniciansTable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds that cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control120(ByVal __ctrl As HtmlTableCellCollection)
            Dim techniciansCell As HtmlTableCell = Me.__BuildControl__control121()
            __ctrl.Add(techniciansCell)
        End Sub

        ''' <summary>
        ''' Builds the only row of TableTechnicians.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control119() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control120(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills TableTechnicians with its single row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control118(ByVal __ctrl As HtmlTableRowCollection)
            Dim techniciansRow As HtmlTableRow = Me.__BuildControl__control119()
            __ctrl.Add(techniciansRow)
        End Sub

        ''' <summary>
        ''' Creates TableTechnicians, a full-width table with no border, padding or spacing. It
        ''' exists so the nested technician table can be reached, or hidden, through its own field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTableTechnicians() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.TableTechnicians = ctrl
            ctrl.ID = "TableTechnicians"
            ctrl.Border = 0
            ctrl.CellPadding = 0
            ctrl.CellSpacing = 0
            ctrl.Width = "100%"
            Me.__BuildControl__control118(ctrl.Rows)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the top-aligned technicians cell of tableProblem. Its opening block is at 23708 +
        ''' 306 = 24014, length 337, which continues the resource chain from the problem cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control117() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.VAlign = "top"
            Dim techniciansTable As HtmlTable
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24014, 337, True))
            techniciansTable = Me.__BuildControlTableTechnicians()
            parser.AddParsedSubObject(techniciansTable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the technicians cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control116(ByVal __ctrl As HtmlTableCellCollection)
            Dim techniciansCell As HtmlTableCell = Me.__BuildControl__control117()
            __ctrl.Add(techniciansCell)
        End Sub

        ''' <summary>
        ''' Builds the technicians row, the second row of tableProblem.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control115() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control116(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the read-only due date box, 250 pixels wide, the widest of the date boxes.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDueDate() As TextBox
            Dim ctrl As New TextBox()
            Me.txtDueDate = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtDueDate"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.Height = New Unit(18, UnitType.Pixel)
            ctrl.Width = New Unit(250, UnitType.Pixel)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.ReadOnly = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the due date cell. The caption Due date is literal text followed by a
        ''' non-breaking space, then the box and a line break.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control132() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.VAlign = "top"
            Dim dueDateBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    Due date&nbsp;" & vbCrLf & "                                                                    "))
            dueDateBox = Me.__BuildControltxtDueDate()
            parser.AddParsedSubObject(dueDateBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    <br />" & vbCrLf & "                                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the due date cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control131(ByVal __ctrl As HtmlTableCellCollection)
            Dim dueDateCell As HtmlTableCell = Me.__BuildControl__control132()
            __ctrl.Add(dueDateCell)
        End Sub

        ''' <summary>
        ''' Builds the due date row, the last row of tableProblem.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control130() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control131(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills tableProblem in order: problem fields, then technicians, then due date.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control107(ByVal __ctrl As HtmlTableRowCollection)
            Dim problemRow As HtmlTableRow = Me.__BuildControl__control108()
            __ctrl.Add(problemRow)
            Dim techniciansRow As HtmlTableRow = Me.__BuildControl__control115()
            __ctrl.Add(techniciansRow)
            Dim dueDateRow As HtmlTableRow = Me.__BuildControl__control130()
            __ctrl.Add(dueDateRow)
        End Sub

        ''' <summary>
        ''' Creates tableProblem, full width with no border. CellPadding and CellSpacing are not
        ''' set, so the browser defaults apply.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltableProblem() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.tableProblem = ctrl
            ctrl.ID = "tableProblem"
            ctrl.Border = 0
            ctrl.Width = "100%"
            Me.__BuildControl__control107(ctrl.Rows)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the details cell, which stacks TableCaller, TableMyFields and tableProblem with a
        ''' resource block before each one. The blocks continue the chain: 24014 + 337 = 24351, then
        ''' 24351 + 328 = 24679, then 24679 + 559 = 25238. The closing literal ends the nested table
        ''' opened in this cell's earlier markup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.VAlign = "top"
            Dim callerTable, myFieldsTable, problemTable As HtmlTable
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24351, 328, True))
            callerTable = Me.__BuildControlTableCaller()
            parser.AddParsedSubObject(callerTable)
            ' Takes the block between TableCaller and TableMyFields: 24351 + 328 = 24679, length
            ' 559.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24679, 559, True))
            myFieldsTable = Me.__BuildControlTableMyFields()
            parser.AddParsedSubObject(myFieldsTable)
            ' Takes the block between TableMyFields and tableProblem: 24679 + 559 = 25238, length
            ' 560.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25238, 560, True))
            problemTable = Me.__BuildControltableProblem()
            parser.AddParsedSubObject(problemTable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the details cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal __ctrl As HtmlTableCellCollection)
            Dim detailsCell As HtmlTableCell = Me.__BuildControl__control19()
            __ctrl.Add(detailsCell)
        End Sub

        ''' <summary>
        ''' Builds the details row, the fourth row of TableCase.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control18(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds a top-aligned, 780px-wide cell whose only content is an HTML comment, so the
        ''' browser shows an empty cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control135() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 780px")
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <!-- TEMP SPACE -->" & vbCrLf & "                                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds that spacer cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control134(ByVal __ctrl As HtmlTableCellCollection)
            Dim spacerCell As HtmlTableCell = Me.__BuildControl__control135()
            __ctrl.Add(spacerCell)
        End Sub

        ''' <summary>
        ''' Builds the spacer row, the fifth row of TableCase.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control133() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control134(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the heading cell of TableTimeSpent from one resource block at 25238 + 560 =
        ''' 25798, length 371. ColSpan 2 covers both cells of the grid row below it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control142() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "left"
            ctrl.VAlign = "top"
            ctrl.Width = "200"
            ctrl.ColSpan = 2
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25798, 371, True))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the heading cell as the only cell of the heading row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control141(ByVal __ctrl As HtmlTableCellCollection)
            Dim headingCell As HtmlTableCell = Me.__BuildControl__control142()
            __ctrl.Add(headingCell)
        End Sub

        ''' <summary>
        ''' Builds the heading row of TableTimeSpent.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control140() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control141(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the caption label Total Time Spent (mins): in black. The cell builder wraps it
        ''' in size-1 font markup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblTotalTime() As Label
            Dim ctrl As New Label()
            Me.lblTotalTime = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblTotalTime"
            ctrl.ForeColor = System.Drawing.Color.Black
            ctrl.Text = "Total Time Spent (mins):"
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates an empty label for the total time, with medium font size and green text. It
        ''' renders an empty span until page code sets Text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblTotalTimeSpent() As Label
            Dim ctrl As New Label()
            Me.lblTotalTimeSpent = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblTotalTimeSpent"
            ctrl.Font.Size = FontUnit.Medium
            ctrl.ForeColor = System.Drawing.Color.FromArgb(51, 204, 51)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the centred cell holding the total-time caption and value. The caption's font
        ''' tags close before the non-breaking space, so the value label keeps its own Medium size
        ''' instead of size 1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control145() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center")
            ctrl.VAlign = "top"
            ctrl.Width = "200"
            Dim totalTimeLabel, totalTimeSpentLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <font size=""1"">" & vbCrLf & "                                                        "))
            totalTimeLabel = Me.__BuildControllblTotalTime()
            parser.AddParsedSubObject(totalTimeLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </font>&nbsp;" & vbCrLf & "                                                        "))
            totalTimeSpentLabel = Me.__BuildControllblTotalTimeSpent()
            parser.AddParsedSubObject(totalTimeSpentLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <br />" & vbCrLf & "                                                        <br />" & vbCrLf & "                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills the FooterStyle object that gvTimeSpent owns and passes in. Changes made to it
        ''' apply to the grid directly, so this method returns nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control147(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(181, 199, 222)
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(74, 60, 140)
        End Sub

        ''' <summary>
        ''' Fills gvTimeSpent's RowStyle with a light fill, dark text and left alignment for each
        ''' data row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control148(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(231, 231, 255)
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(74, 60, 140)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        ''' <summary>
        ''' Fills the PagerStyle, right-aligned. The pager appears only when the grid has paging
        ''' turned on.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control149(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(231, 231, 255)
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(74, 60, 140)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        ''' <summary>
        ''' Fills the SelectedRowStyle with a bold, light-on-dark look. It applies to the row picked
        ''' through the grid's Select links.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control150(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(115, 138, 156)
            __ctrl.Font.Bold = True
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(247, 247, 247)
        End Sub

        ''' <summary>
        ''' Fills the HeaderStyle with bold, left-aligned light text on the darkest fill of the
        ''' grid.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control151(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(74, 60, 140)
            __ctrl.Font.Bold = True
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(247, 247, 247)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control152(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(247, 247, 247)
        End Sub

        ''' <summary>
        ''' Creates gvTimeSpent, 603 pixels wide. AutoGenerateSelectButton adds a Select link column
        ''' that sets SelectedIndex on postback. PageSize 5 takes effect only when paging is on, and
        ''' AllowPaging is not set here. The six style builders run after the base properties and
        ''' fill the grid's own style objects.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlgvTimeSpent() As GridView
            Dim ctrl As New GridView()
            Me.gvTimeSpent = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "gvTimeSpent"
            ctrl.AutoGenerateSelectButton = True
            ctrl.BackColor = System.Drawing.Color.White
            ctrl.BorderColor = System.Drawing.Color.FromArgb(231, 231, 255)
            ctrl.BorderStyle = BorderStyle.None
            ctrl.BorderWidth = New Unit(1, UnitType.Pixel)
            ctrl.CellPadding = 3
            ctrl.GridLines = GridLines.Horizontal
            ctrl.Height = New Unit(20, UnitType.Pixel)
            ctrl.PageSize = 5
            ctrl.Width = New Unit(603, UnitType.Pixel)
            Me.__BuildControl__control147(ctrl.FooterStyle)
            Me.__BuildControl__control148(ctrl.RowStyle)
            Me.__BuildControl__control149(ctrl.PagerStyle)
            Me.__BuildControl__control150(ctrl.SelectedRowStyle)
            Me.__BuildControl__control151(ctrl.HeaderStyle)
            Me.__BuildControl__control152(ctrl.AlternatingRowStyle)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the 610-wide, top-aligned cell that holds gvTimeSpent, 7 pixels wider than the
        ''' grid itself.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control146() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.VAlign = "top"
            ctrl.Width = "610"
            Dim timeSpentGrid As GridView
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            timeSpentGrid = Me.__BuildControlgvTimeSpent()
            parser.AddParsedSubObject(timeSpentGrid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the total-time cell first and the grid cell second, so the total shows to the left
        ''' of the grid.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control144(ByVal __ctrl As HtmlTableCellCollection)
            Dim totalCell As HtmlTableCell = Me.__BuildControl__control145()
            __ctrl.Add(totalCell)
            Dim gridCell As HtmlTableCell = Me.__BuildControl__control146()
            __ctrl.Add(gridCell)
        End Sub

        ''' <summary>
        ''' Builds the row holding the total time and the grid.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control143() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control144(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills TableTimeSpent with the heading row, then the total-and-grid row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control139(ByVal __ctrl As HtmlTableRowCollection)
            Dim headingRow As HtmlTableRow = Me.__BuildControl__control140()
            __ctrl.Add(headingRow)
            Dim gridRow As HtmlTableRow = Me.__BuildControl__control143()
            __ctrl.Add(gridRow)
        End Sub

        ''' <summary>
        ''' Creates TableTimeSpent, 810 wide, matching TableEmailHistory and TableNotes.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTableTimeSpent() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.TableTimeSpent = ctrl
            ctrl.ID = "TableTimeSpent"
            ctrl.Width = "810"
            Me.__BuildControl__control139(ctrl.Rows)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the cell that wraps TableTimeSpent, with both a width attribute of 290 and an
        ''' inline width of 780px. Browsers use the CSS width.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control138() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 780px")
            ctrl.VAlign = "top"
            ctrl.Width = "290"
            Dim timeSpentTable As HtmlTable
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            timeSpentTable = Me.__BuildControlTableTimeSpent()
            parser.AddParsedSubObject(timeSpentTable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds that cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control137(ByVal __ctrl As HtmlTableCellCollection)
            Dim timeSpentCell As HtmlTableCell = Me.__BuildControl__control138()
            __ctrl.Add(timeSpentCell)
        End Sub

        ''' <summary>
        ''' Builds the time-spent row, the sixth row of TableCase.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control136() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control137(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the heading cell of TableEmailHistory from one resource block at 25798 + 371 =
        ''' 26169, length 261.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control159() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "left"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26169, 261, True))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the heading cell as the only cell of the heading row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control158(ByVal __ctrl As HtmlTableCellCollection)
            Dim headingCell As HtmlTableCell = Me.__BuildControl__control159()
            __ctrl.Add(headingCell)
        End Sub

        ''' <summary>
        ''' Builds the heading row of TableEmailHistory.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control157() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control158(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a hidden list box, 96 by 19 pixels. It renders no HTML, so any items placed in
        ''' it by other code stay on the server side and are carried between postbacks in view
        ''' state.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllstEmailHistoryEntryID() As ListBox
            Dim ctrl As New ListBox()
            Me.lstEmailHistoryEntryID = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lstEmailHistoryEntryID"
            ctrl.Height = New Unit(19, UnitType.Pixel)
            ctrl.Visible = False
            ctrl.Width = New Unit(96, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates a bold hyperlink whose inner literal becomes its Text, Display, the same way as
        ''' with the labels above. No NavigateUrl is set here, so it renders as an anchor without an
        ''' href until other code sets one.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhlEmailHistoryDisplay() As HyperLink
            Dim ctrl As New HyperLink()
            Me.hlEmailHistoryDisplay = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "hlEmailHistoryDisplay"
            ctrl.Font.Bold = True
            ctrl.Font.Size = FontUnit.Small
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Display"))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the right-aligned cell holding the hidden list box and the Display link. The
        ''' literals put b tags around the list box only, and the link keeps its own bold font
        ''' setting.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control162() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            Dim entryIdList As ListBox
            Dim displayLink As HyperLink
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <b>" & vbCrLf & "                                                        "))
            entryIdList = Me.__BuildControllstEmailHistoryEntryID()
            parser.AddParsedSubObject(entryIdList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </b>" & vbCrLf & "                                                        "))
            displayLink = Me.__BuildControlhlEmailHistoryDisplay()
            parser.AddParsedSubObject(displayLink)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        &nbsp;&nbsp;" & vbCrLf & "                                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the display cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control161(ByVal __ctrl As HtmlTableCellCollection)
            Dim displayCell As HtmlTableCell = Me.__BuildControl__control162()
            __ctrl.Add(displayCell)
        End Sub

        ''' <summary>
        ''' Builds the row with the Display link, the second row of TableEmailHistory.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control160() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control161(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills gvEmailHistory's FooterStyle with the same colours as gvTimeSpent's footer.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control166(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(181, 199, 222)
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(74, 60, 140)
        End Sub

        ''' <summary>
        ''' Fills the RowStyle with the same colours as gvTimeSpent's rows. HorizontalAlign is not
        ''' set, so these rows keep default alignment instead of being forced to the left.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control167(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(231, 231, 255)
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(74, 60, 140)
        End Sub

        ''' <summary>
        ''' Fills the right-aligned PagerStyle, matching gvTimeSpent's pager.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control168(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(231, 231, 255)
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(74, 60, 140)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        ''' <summary>
        ''' Fills the bold SelectedRowStyle for rows picked through the Select column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control169(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(115, 138, 156)
            __ctrl.Font.Bold = True
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(247, 247, 247)
        End Sub

        ''' <summary>
        ''' Fills the bold, left-aligned HeaderStyle.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control170(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(74, 60, 140)
            __ctrl.Font.Bold = True
            __ctrl.ForeColor = System.Drawing.Color.FromArgb(247, 247, 247)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control171(ByVal __ctrl As TableItemStyle)
            __ctrl.BackColor = System.Drawing.Color.FromArgb(247, 247, 247)
        End Sub

        ''' <summary>
        ''' Creates gvEmailHistory, built like gvTimeSpent but 798 pixels wide, with its own copy of
        ''' the six style builders. It has the same Select column, and PageSize 5 again depends on
        ''' paging being turned on.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlgvEmailHistory() As GridView
            Dim ctrl As New GridView()
            Me.gvEmailHistory = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "gvEmailHistory"
            ctrl.AutoGenerateSelectButton = True
            ctrl.BackColor = System.Drawing.Color.White
            ctrl.BorderColor = System.Drawing.Color.FromArgb(231, 231, 255)
            ctrl.BorderStyle = BorderStyle.None
            ctrl.BorderWidth = New Unit(1, UnitType.Pixel)
            ctrl.CellPadding = 3
            ctrl.GridLines = GridLines.Horizontal
            ctrl.Height = New Unit(20, UnitType.Pixel)
            ctrl.PageSize = 5
            ctrl.Width = New Unit(798, UnitType.Pixel)
            Me.__BuildControl__control166(ctrl.FooterStyle)
            Me.__BuildControl__control167(ctrl.RowStyle)
            Me.__BuildControl__control168(ctrl.PagerStyle)
            Me.__BuildControl__control169(ctrl.SelectedRowStyle)
            Me.__BuildControl__control170(ctrl.HeaderStyle)
            Me.__BuildControl__control171(ctrl.AlternatingRowStyle)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the left-aligned cell that holds gvEmailHistory.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control165() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "left"
            Dim emailHistoryGrid As GridView
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            emailHistoryGrid = Me.__BuildControlgvEmailHistory()
            parser.AddParsedSubObject(emailHistoryGrid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the grid cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control164(ByVal __ctrl As HtmlTableCellCollection)
            Dim gridCell As HtmlTableCell = Me.__BuildControl__control165()
            __ctrl.Add(gridCell)
        End Sub

        ''' <summary>
        ''' Builds the grid row, the last row of TableEmailHistory.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control163() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control164(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills TableEmailHistory in order: heading, Display link row, grid.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control156(ByVal __ctrl As HtmlTableRowCollection)
            Dim headingRow As HtmlTableRow = Me.__BuildControl__control157()
            __ctrl.Add(headingRow)
            Dim displayRow As HtmlTableRow = Me.__BuildControl__control160()
            __ctrl.Add(displayRow)
            Dim gridRow As HtmlTableRow = Me.__BuildControl__control163()
            __ctrl.Add(gridRow)
        End Sub

        ''' <summary>
        ''' Creates TableEmailHistory, 810 wide.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTableEmailHistory() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.TableEmailHistory = ctrl
            ctrl.ID = "TableEmailHistory"
            ctrl.Width = "810"
            Me.__BuildControl__control156(ctrl.Rows)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the cell that wraps TableEmailHistory. Its first literal opens a b tag and a line
        ''' break before the table, and the closing literal ends that b tag, so the whole table sits
        ''' inside the bold element.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control155() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 780px")
            ctrl.VAlign = "top"
            ctrl.Width = "290"
            Dim emailHistoryTable As HtmlTable
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <b>&nbsp;<br />" & vbCrLf & "                                            "))
            emailHistoryTable = Me.__BuildControlTableEmailHistory()
            parser.AddParsedSubObject(emailHistoryTable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </b>" & vbCrLf & "                                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the email-history cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control154(ByVal __ctrl As HtmlTableCellCollection)
            Dim emailHistoryCell As HtmlTableCell = Me.__BuildControl__control155()
            __ctrl.Add(emailHistoryCell)
        End Sub

        ''' <summary>
        ''' Builds the email-history row, the seventh row of TableCase.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control153() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control154(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds a cell that holds only a non-breaking space, which keeps the blank row from
        ''' collapsing to zero height.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control174() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            &nbsp;"))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the blank cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control173(ByVal __ctrl As HtmlTableCellCollection)
            Dim blankCell As HtmlTableCell = Me.__BuildControl__control174()
            __ctrl.Add(blankCell)
        End Sub

        ''' <summary>
        ''' Builds the blank row, the eighth row of TableCase.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control172() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control173(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the heading cell with the bold text Technician Notes followed by an 808px
        ''' horizontal rule.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control181() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            <b>Technician Notes&nbsp; </b>" & vbCrLf & "                                                            <hr style=""width: 808px"" />" & vbCrLf & "                                                            "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the heading cell as the only cell of the heading row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control180(ByVal __ctrl As HtmlTableCellCollection)
            Dim headingCell As HtmlTableCell = Me.__BuildControl__control181()
            __ctrl.Add(headingCell)
        End Sub

        ''' <summary>
        ''' Builds the heading row of TableNotes.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control179() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control180(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates txtNotes, a multiline textarea of 800 by 154 pixels. It is not read-only, so
        ''' text typed in the browser is posted back and loaded into Text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtNotes() As TextBox
            Dim ctrl As New TextBox()
            Me.txtNotes = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtNotes"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(154, UnitType.Pixel)
            ctrl.TextMode = TextBoxMode.MultiLine
            ctrl.Width = New Unit(800, UnitType.Pixel)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the cell that wraps txtNotes in Verdana font markup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control184() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim notesBox As TextBox
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                <font face=""Verdana"" size=""2"">" & vbCrLf & "                                                                "))
            notesBox = Me.__BuildControltxtNotes()
            parser.AddParsedSubObject(notesBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                </font>" & vbCrLf & "                                                            "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds the notes cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control183(ByVal __ctrl As HtmlTableCellCollection)
            Dim notesCell As HtmlTableCell = Me.__BuildControl__control184()
            __ctrl.Add(notesCell)
        End Sub

        ''' <summary>
        ''' Builds the row holding txtNotes.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control182() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control183(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills TableNotes with the heading row, then the notes row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control178(ByVal __ctrl As HtmlTableRowCollection)
            Dim headingRow As HtmlTableRow = Me.__BuildControl__control179()
            __ctrl.Add(headingRow)
            Dim notesRow As HtmlTableRow = Me.__BuildControl__control182()
            __ctrl.Add(notesRow)
        End Sub

        ''' <summary>
        ''' Creates TableNotes, 810 wide.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTableNotes() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.TableNotes = ctrl
            ctrl.ID = "TableNotes"
            ctrl.Width = "810"
            Me.__BuildControl__control178(ctrl.Rows)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the outer cell that wraps TableNotes between whitespace-only literals.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control177() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim notesTable As HtmlTable
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    " & vbCrLf & "                                                    "))
            notesTable = Me.__BuildControlTableNotes()
            parser.AddParsedSubObject(notesTable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    " & vbCrLf & "                                                    " & vbCrLf & "                                                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Adds that cell as the only cell of its row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control176(ByVal __ctrl As HtmlTableCellCollection)
            Dim notesCell As HtmlTableCell = Me.__BuildControl__control177()
            __ctrl.Add(notesCell)
        End Sub

        ''' <summary>
        ''' Builds the notes row, the ninth and last row of TableCase.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control175() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control176(ctrl.Cells)
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills TableCase with nine rows, top to bottom: TextBox1 and HiddenField1, buttons,
        ''' dates, details, spacer, time spent, email history, blank, notes. The order of these Add
        ''' calls is the order the rows render, so moving a section means moving its pair of lines
        ''' here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As HtmlTableRowCollection)
            Dim editorRow As HtmlTableRow = Me.__BuildControl__control8()
            __ctrl.Add(editorRow)
            Dim buttonRow As HtmlTableRow = Me.__BuildControl__control11()
            __ctrl.Add(buttonRow)
            Dim datesRow As HtmlTableRow = Me.__BuildControl__control14()
            __ctrl.Add(datesRow)
            Dim detailsRow As HtmlTableRow = Me.__BuildControl__control17()
            __ctrl.Add(detailsRow)
            Dim spacerRow As HtmlTableRow = Me.__BuildControl__control133()
            __ctrl.Add(spacerRow)
            Dim timeSpentRow As HtmlTableRow = Me.__BuildControl__control136()
            __ctrl.Add(timeSpentRow)
            Dim emailHistoryRow As HtmlTableRow = Me.__BuildControl__control153()
            __ctrl.Add(emailHistoryRow)
            Dim blankRow As HtmlTableRow = Me.__BuildControl__control172()
            __ctrl.Add(blankRow)
            Dim notesRow As HtmlTableRow = Me.__BuildControl__control175()
            __ctrl.Add(notesRow)
        End Sub

        ''' <summary>
        ''' Creates TableCase, the full-width table that holds most of the case view, and stores it
        ''' in TableCase. TemplateControl links it to this page.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTableCase() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.TableCase = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TableCase"
            ctrl.Width = "100%"
            Me.__BuildControl__control7(ctrl.Rows)
            Return ctrl
        End Function

        ''' <summary>
        ''' Runs when UpdatePanelCase instantiates its content template and receives the panel's
        ''' content container as __ctrl. Everything added here lives inside the panel and is redrawn
        ''' by each asynchronous postback that updates the panel. The fields for these controls are
        ''' assigned only when this method runs, so they stay Nothing until the template has been
        ''' instantiated.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim busyImage As HtmlImage
            Dim warningLabel As Label
            Dim timeOutSpan As HtmlGenericControl
            Dim caseBodyTable As HtmlTable
            Dim attachmentsSpan As HtmlGenericControl
            Dim newDescriptionLabel As Label
            Dim editor As InnovaStudio.WYSIWYGEditor
            Dim caseTable As HtmlTable
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            busyImage = Me.__BuildControlbusyCase()
            parser.AddParsedSubObject(busyImage)
            parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "                                "))
            warningLabel = Me.__BuildControllblCaseWarning()
            parser.AddParsedSubObject(warningLabel)
            ' Takes the block at 26169 + 261 = 26430, length 412, which sits between the warning
            ' label and the timeout span.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26430, 412, True))
            timeOutSpan = Me.__BuildControlspanTimeOutCase()
            parser.AddParsedSubObject(timeOutSpan)
            ' Takes the block at 26430 + 412 = 26842, length 395, which sits before tableCaseBody.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26842, 395, True))
            caseBodyTable = Me.__BuildControltableCaseBody()
            parser.AddParsedSubObject(caseBodyTable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <br>" & vbCrLf & "                                     "))
            attachmentsSpan = Me.__BuildControlspanAttachments()
            parser.AddParsedSubObject(attachmentsSpan)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <br>" & vbCrLf & "                                    "))
            newDescriptionLabel = Me.__BuildControllblNewDescription()
            parser.AddParsedSubObject(newDescriptionLabel)
            parser.AddParsedSubObject(New LiteralControl("<br>" & vbCrLf & "                                    "))
            editor = Me.__BuildControloEdit1()
            parser.AddParsedSubObject(editor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <br>" & vbCrLf & "                                        "))
            caseTable = Me.__BuildControlTableCase()
            parser.AddParsedSubObject(caseTable)
            ' Takes the block that ends the template: 26842 + 395 = 27237, length 464. It ends at
            ' 27701, where the block used in __BuildControlForm1 begins.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27237, 464, True))
        End Sub

        ''' <summary>
        ''' Builds the trigger that names TimerLoadCase by ID and Tick as the event. The timer sits
        ''' outside the panel, and without this trigger each Tick would post back the whole page
        ''' instead of refreshing UpdatePanelCase asynchronously.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control186() As AsyncPostBackTrigger
            Dim trigger As New AsyncPostBackTrigger()
            ' This ID must match the ID set in __BuildControlTimerLoadCase. The trigger finds the
            ' timer by this string, not by reference.
            trigger.ControlID = "TimerLoadCase"
            trigger.EventName = "Tick"
            Return trigger
        End Function

        ''' <summary>
        ''' Adds the timer trigger to the panel's Triggers, the only trigger this panel gets.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control185(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim timerTrigger As AsyncPostBackTrigger = Me.__BuildControl__control186()
            __ctrl.Add(timerTrigger)
        End Sub

        ''' <summary>
        ''' Creates UpdatePanelCase. ContentTemplate is a CompiledTemplateBuilder that calls
        ''' __BuildControl__control2, so the case view is built when the panel instantiates its
        ''' template, not here. UpdateMode is not set, so the panel keeps its default and refreshes
        ''' on every asynchronous postback.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanelCase() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            Me.UpdatePanelCase = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            ctrl.ID = "UpdatePanelCase"
            Me.__BuildControl__control185(ctrl.Triggers)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds Form1 in a fixed order: ScriptManager1 first, then TimerLoadCase, then
        ''' UpdatePanelCase. The ScriptManager has to come before the controls that rely on it. The
        ''' two resource blocks here continue the chain: 27237 + 464 = 27701, then 27701 + 509 =
        ''' 28210.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlForm1() As HtmlForm
            Dim ctrl As New HtmlForm()
            Me.Form1 = ctrl
            ctrl.ID = "Form1"
            Dim scriptManager As ScriptManager
            Dim loadTimer As System.Web.UI.Timer
            Dim casePanel As UpdatePanel
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            scriptManager = Me.__BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div>" & vbCrLf & "                "))
            loadTimer = Me.__BuildControlTimerLoadCase()
            parser.AddParsedSubObject(loadTimer)
            ' Takes the block between the timer and the panel: 27701 + 509 = 28210 is where the
            ' next block starts.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27701, 509, True))
            casePanel = Me.__BuildControlUpdatePanelCase()
            parser.AddParsedSubObject(casePanel)
            ' Takes the block that closes the form's inner markup, at 28210 with length 391. It
            ' ends at 28210 + 391 = 28601, where the page-level block in __BuildControlTree
            ' begins.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28210, 391, True))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the page's top level: a block of markup, Form1, then the closing body and html
        ''' tags. EnableEventValidation is turned off first, so postback and callback arguments are
        ''' not checked against the values registered at render time. InitializeCulture runs before
        ''' any control is created.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As loadmycase_aspx)
            __ctrl.EnableEventValidation = False
            Me.InitializeCulture()
            Dim form As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            ' Takes the page-level block at 28601 with length 1159, the last block in the chain:
            ' 28601 + 1159 = 29760. The literal after the form closes body and html, so the tags
            ' it closes must open in this block or earlier.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28601, 1159, True))
            form = Me.__BuildControlForm1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl("     " & vbCrLf & "    </body>" & vbCrLf & "</html>"))
        End Sub

        ''' <summary>
        ''' Runs the base framework setup first, then builds the tree, then registers the file
        ''' dependencies. The string resource pointer must be set before __BuildControlTree, because
        ''' every resource-based literal reads through it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' Points resource reads at the start, offset 0, of the shared resource that the
            ' constructor loaded. Each CreateResourceBasedLiteralControl offset above is measured
            ' from this point.
            Me.SetStringResourcePointer(loadmycase_aspx.__stringResource, 0)
            Me.__BuildControlTree(Me)
            ' Registers the shared dependency list on this instance, so a change to the page, its
            ' code file or the timeout control marks the built page as out of date.
            Me.AddWrappedFileDependencies(loadmycase_aspx.__fileDependencies)
        End Sub

        ''' <summary>
        ''' Returns a fixed number as this page type's hash. The framework uses a page's type hash
        ''' when it builds and checks view state, so a different value would make view state
        ''' rendered under the old one fail validation.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 305421481
        End Function

        ''' <summary>
        ''' Passes the request straight to the base page pipeline, which calls FrameworkInitialize,
        ''' raises the page events and renders the tree built above.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace

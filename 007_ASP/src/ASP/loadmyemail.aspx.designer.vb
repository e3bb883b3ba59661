Option Strict On
Option Explicit On


Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class loadmyemail_aspx
    Inherits Global._LoadMyEmail

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/loadmyemail.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies As String() = New String(2) {}
            dependencies(0) = "~/loadmyemail.aspx"
            dependencies(1) = "~/loadmyemail.aspx.vb"
            dependencies(2) = "~/timeout.ascx"
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Server.ScriptTimeout = 30000000
    End Sub

    ' Page_Load, Page_Unload and the timer's Tick are bound by Handles in _LoadMyEmail, so binding
    ' by name stays off; both would run them twice.
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As Global.System.Web.UI.ScriptManager
        Dim ctrl As Global.System.Web.UI.ScriptManager = New Global.System.Web.UI.ScriptManager()
        ScriptManager1 = ctrl
        ctrl.ID = "ScriptManager1"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTimerLoadEmail() As Global.System.Web.UI.Timer
        Dim ctrl As Global.System.Web.UI.Timer = New Global.System.Web.UI.Timer()
        TimerLoadEmail = ctrl
        ctrl.ID = "TimerLoadEmail"
        ctrl.Interval = 7000
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbusyCase() As Global.System.Web.UI.HtmlControls.HtmlImage
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlImage = New Global.System.Web.UI.HtmlControls.HtmlImage()
        busyCase = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "busyCase"
        ctrl.Border = 0
        ctrl.Src = "images/red.gif"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblMessage() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        lblMessage = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMessage"
        ctrl.Font.Bold = True
        ctrl.ForeColor = Global.System.Drawing.Color.FromArgb(0, 153, 51)
        ctrl.Text = "Mandatory fields not filled!"
        ctrl.Visible = False
        Dim width As Global.System.Web.UI.WebControls.Unit = New Global.System.Web.UI.WebControls.Unit(790.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = width
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTimeOut1() As timeout
        Dim ctrl As timeout = New timeout()
        TimeOut1 = ctrl
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "TimeOut1"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlspanTimeOut() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("span")
        spanTimeOut = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "spanTimeOut"
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        Dim timeOutControl As timeout = __BuildControlTimeOut1()
        parser.AddParsedSubObject(timeOutControl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlspanEmailSubject() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("span")
        spanEmailSubject = ctrl
        ctrl.ID = "spanEmailSubject"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlspanEmailBody() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("span")
        spanEmailBody = ctrl
        ctrl.ID = "spanEmailBody"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        ctrl.BgColor = "White"
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            <font size=""3""><b>"))
        Dim subjectSpan As Global.System.Web.UI.HtmlControls.HtmlGenericControl = __BuildControlspanEmailSubject()
        parser.AddParsedSubObject(subjectSpan)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</b></font>" & vbCrLf & "                                            <br>" & vbCrLf & "                                            <br>"))
        Dim bodySpan As Global.System.Web.UI.HtmlControls.HtmlGenericControl = __BuildControlspanEmailBody()
        parser.AddParsedSubObject(bodySpan)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            <br>" & vbCrLf & "                                        "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control5(ByVal __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCellCollection)
        Dim cell As Global.System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control6()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow = New Global.System.Web.UI.HtmlControls.HtmlTableRow()
        __BuildControl__control5(ctrl.Cells)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRowCollection)
        Dim row As Global.System.Web.UI.HtmlControls.HtmlTableRow = __BuildControl__control4()
        __ctrl.Add(row)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltableEmailBody() As Global.System.Web.UI.HtmlControls.HtmlTable
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTable = New Global.System.Web.UI.HtmlControls.HtmlTable()
        tableEmailBody = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "tableEmailBody"
        ctrl.Border = 1
        ctrl.CellPadding = 6
        ctrl.CellSpacing = 0
        ctrl.Width = "815px"
        __BuildControl__control3(ctrl.Rows)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblReceived() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        lblReceived = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblReceived"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblTechnicianEmail() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        lblTechnicianEmail = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblTechnicianEmail"
        ctrl.Font.Bold = True
        ctrl.Text = "[SessionID]"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblEmailAction() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        lblEmailAction = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblEmailAction"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblEmailEntryID() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        lblEmailEntryID = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblEmailEntryID"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllblTimeOut() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        lblTimeOut = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblTimeOut"
        ctrl.Visible = False
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 278, True))
        Dim receivedLabel As Global.System.Web.UI.WebControls.Label = __BuildControllblReceived()
        parser.AddParsedSubObject(receivedLabel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </table>" & vbCrLf & "                                            "))
        Dim technicianLabel As Global.System.Web.UI.WebControls.Label = __BuildControllblTechnicianEmail()
        parser.AddParsedSubObject(technicianLabel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            &nbsp;&nbsp;"))
        Dim actionLabel As Global.System.Web.UI.WebControls.Label = __BuildControllblEmailAction()
        parser.AddParsedSubObject(actionLabel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        Dim entryIdLabel As Global.System.Web.UI.WebControls.Label = __BuildControllblEmailEntryID()
        parser.AddParsedSubObject(entryIdLabel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        Dim timeOutLabel As Global.System.Web.UI.WebControls.Label = __BuildControllblTimeOut()
        parser.AddParsedSubObject(timeOutLabel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                        "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCellCollection)
        Dim cell As Global.System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control10()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow = New Global.System.Web.UI.HtmlControls.HtmlTableRow()
        __BuildControl__control9(ctrl.Cells)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlspanAttachments() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("span")
        spanAttachments = ctrl
        ctrl.ID = "spanAttachments"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        ctrl.VAlign = "top"
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                        <b>Attachments</b><hr />" & vbCrLf & "                                                        "))
        Dim attachmentsSpan As Global.System.Web.UI.HtmlControls.HtmlGenericControl = __BuildControlspanAttachments()
        parser.AddParsedSubObject(attachmentsSpan)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control16(ByVal __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCellCollection)
        Dim cell As Global.System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control17()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow = New Global.System.Web.UI.HtmlControls.HtmlTableRow()
        __BuildControl__control16(ctrl.Cells)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(ByVal __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRowCollection)
        Dim row As Global.System.Web.UI.HtmlControls.HtmlTableRow = __BuildControl__control15()
        __ctrl.Add(row)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltableProblem() As Global.System.Web.UI.HtmlControls.HtmlTable
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTable = New Global.System.Web.UI.HtmlControls.HtmlTable()
        tableProblem = ctrl
        ctrl.ID = "tableProblem"
        ctrl.Border = 0
        ctrl.Width = "810px"
        __BuildControl__control14(ctrl.Rows)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        ctrl.VAlign = "top"
        ctrl.Width = "290"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 780px")
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        Dim problemTable As Global.System.Web.UI.HtmlControls.HtmlTable = __BuildControltableProblem()
        parser.AddParsedSubObject(problemTable)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                          "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(ByVal __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCellCollection)
        Dim cell As Global.System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control13()
        __ctrl.Add(cell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow = New Global.System.Web.UI.HtmlControls.HtmlTableRow()
        __BuildControl__control12(ctrl.Cells)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control7(ByVal __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRowCollection)
        Dim firstRow As Global.System.Web.UI.HtmlControls.HtmlTableRow = __BuildControl__control8()
        __ctrl.Add(firstRow)
        Dim secondRow As Global.System.Web.UI.HtmlControls.HtmlTableRow = __BuildControl__control11()
        __ctrl.Add(secondRow)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTableCase() As Global.System.Web.UI.HtmlControls.HtmlTable
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTable = New Global.System.Web.UI.HtmlControls.HtmlTable()
        TableCase = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "TableCase"
        __BuildControl__control7(ctrl.Rows)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                "))
        Dim busyImage As Global.System.Web.UI.HtmlControls.HtmlImage = __BuildControlbusyCase()
        parser.AddParsedSubObject(busyImage)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("&nbsp;" & vbCrLf & "                                "))
        Dim messageLabel As Global.System.Web.UI.WebControls.Label = __BuildControllblMessage()
        parser.AddParsedSubObject(messageLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(278, 405, True))
        Dim timeOutSpan As Global.System.Web.UI.HtmlControls.HtmlGenericControl = __BuildControlspanTimeOut()
        parser.AddParsedSubObject(timeOutSpan)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(683, 473, True))
        Dim emailBodyTable As Global.System.Web.UI.HtmlControls.HtmlTable = __BuildControltableEmailBody()
        parser.AddParsedSubObject(emailBodyTable)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                    " & vbCrLf & "                                " & vbCrLf & "                                "))
        Dim caseTable As Global.System.Web.UI.HtmlControls.HtmlTable = __BuildControlTableCase()
        parser.AddParsedSubObject(caseTable)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1156, 258, True))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As Global.System.Web.UI.AsyncPostBackTrigger
        Dim ctrl As Global.System.Web.UI.AsyncPostBackTrigger = New Global.System.Web.UI.AsyncPostBackTrigger()
        ctrl.ControlID = "TimerLoadEmail"
        ctrl.EventName = "Tick"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control18(ByVal __ctrl As Global.System.Web.UI.UpdatePanelTriggerCollection)
        Dim trigger As Global.System.Web.UI.AsyncPostBackTrigger = __BuildControl__control19()
        __ctrl.Add(trigger)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanelCase() As Global.System.Web.UI.UpdatePanel
        Dim ctrl As Global.System.Web.UI.UpdatePanel = New Global.System.Web.UI.UpdatePanel()
        UpdatePanelCase = ctrl
        ctrl.ContentTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control2))
        ctrl.ID = "UpdatePanelCase"
        __BuildControl__control18(ctrl.Triggers)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlForm1() As Global.System.Web.UI.HtmlControls.HtmlForm
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlForm = New Global.System.Web.UI.HtmlControls.HtmlForm()
        Form1 = ctrl
        ctrl.ID = "Form1"
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim scriptManager As Global.System.Web.UI.ScriptManager = __BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        <div>" & vbCrLf & "        </div>" & vbCrLf & "        <div>" & vbCrLf & "            "))
        Dim loadTimer As Global.System.Web.UI.Timer = __BuildControlTimerLoadEmail()
        parser.AddParsedSubObject(loadTimer)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1414, 537, True))
        Dim casePanel As Global.System.Web.UI.UpdatePanel = __BuildControlUpdatePanelCase()
        parser.AddParsedSubObject(casePanel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    </table>" & vbCrLf & "    "))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As loadmyemail_aspx)
        __ctrl.EnableEventValidation = False
        InitializeCulture()
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1951, 625, True))
        Dim form As Global.System.Web.UI.HtmlControls.HtmlForm = __BuildControlForm1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        " & vbCrLf & "</body>" & vbCrLf & "</html>"))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -1434540551
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class casestatus_aspx
        Inherits Global._CaseStatus

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/CaseStatus.aspx"
            If Not casestatus_aspx.__initialized Then
                casestatus_aspx.__stringResource = Me.ReadStringResource()
                Dim dependencies As String() = New String(3) {}
                dependencies(0) = "~/CaseStatus.aspx"
                dependencies(1) = "~/CaseStatus.aspx.vb"
                dependencies(2) = "~/header.ascx"
                dependencies(3) = "~/timeout.ascx"
                casestatus_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                casestatus_aspx.__initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As New ScriptManager()
            Me.ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTimerStatus() As Global.System.Web.UI.Timer
            Dim ctrl As New Global.System.Web.UI.Timer()
            Me.TimerStatus = ctrl
            ctrl.ID = "TimerStatus"
            ctrl.Interval = 8000
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTopHeader() As header
            Dim ctrl As New header()
            Me.TopHeader = ctrl
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "TopHeader"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbusyMyCases() As HtmlImage
            Dim ctrl As New HtmlImage()
            Me.busyMyCases = ctrl
            ctrl.ID = "busyMyCases"
            ctrl.Border = 0
            ctrl.Src = "images/red.gif"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblMessage() As Label
            Dim ctrl As New Label()
            Me.lblMessage = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMessage"
            ctrl.Font.Bold = True
            ctrl.ForeColor = Global.System.Drawing.Color.FromArgb(0, 153, 51)
            ctrl.Height = New Unit(16.0R, UnitType.Pixel)
            ctrl.Text = "Please wait... processsing..."
            ctrl.Width = New Unit(400.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTimeOut2() As timeout
            Dim ctrl As New timeout()
            Me.TimeOut2 = ctrl
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "TimeOut2"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanTimeOutCase() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanTimeOutCase = ctrl
            ctrl.ID = "spanTimeOutCase"
            Dim timeOutControl As timeout
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            timeOutControl = Me.__BuildControlTimeOut2()
            parser.AddParsedSubObject(timeOutControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim image As HtmlImage
            Dim messageLabel As Label
            Dim timeOutSpan As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            image = Me.__BuildControlbusyMyCases()
            parser.AddParsedSubObject(image)
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            messageLabel = Me.__BuildControllblMessage()
            parser.AddParsedSubObject(messageLabel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 441, True))
            timeOutSpan = Me.__BuildControlspanTimeOutCase()
            parser.AddParsedSubObject(timeOutSpan)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(441, 395, True))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As HtmlTableCellCollection)
            Dim cell As HtmlTableCell = Me.__BuildControl__control6()
            __ctrl.Add(cell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control5(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdCancel() As Button
            Dim ctrl As New Button()
            Me.cmdCancel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdCancel"
            ctrl.Text = "Cancel"
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim cancelButton As Button
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            cancelButton = Me.__BuildControlcmdCancel()
            parser.AddParsedSubObject(cancelButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As HtmlTableCellCollection)
            Dim cell As HtmlTableCell = Me.__BuildControl__control9()
            __ctrl.Add(cell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control8(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As HtmlTableRowCollection)
            Dim progressRow As HtmlTableRow = Me.__BuildControl__control4()
            __ctrl.Add(progressRow)
            Dim cancelRow As HtmlTableRow = Me.__BuildControl__control7()
            __ctrl.Add(cancelRow)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltableProgress() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.tableProgress = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "tableProgress"
            ctrl.Width = "600px"
            Me.__BuildControl__control3(ctrl.Rows)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    E-mail<span class=""styleStar"">*</span>&nbsp;&nbsp;" & vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtEmail() As TextBox
            Dim ctrl As New TextBox()
            Me.txtEmail = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtEmail"
            ctrl.Width = New Unit(150.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            Me.RequiredFieldValidator1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RequiredFieldValidator1"
            ctrl.ControlToValidate = "txtEmail"
            ctrl.ErrorMessage = "Email field is required"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlreg2() As RegularExpressionValidator
            Dim ctrl As New RegularExpressionValidator()
            Me.reg2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "reg2"
            ctrl.ControlToValidate = "txtEmail"
            ctrl.ErrorMessage = "Invalid Email"
            ctrl.ValidationExpression = "\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            Dim emailBox As TextBox
            Dim emailRequired As RequiredFieldValidator
            Dim emailFormat As RegularExpressionValidator
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            emailBox = Me.__BuildControltxtEmail()
            parser.AddParsedSubObject(emailBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
            emailRequired = Me.__BuildControlRequiredFieldValidator1()
            parser.AddParsedSubObject(emailRequired)
            parser.AddParsedSubObject(New LiteralControl(" &nbsp;" & vbCrLf & "                                    "))
            emailFormat = Me.__BuildControlreg2()
            parser.AddParsedSubObject(emailFormat)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control13()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control14()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control12(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Case Number<span class=""styleStar"">*</span>&nbsp;&nbsp;" & vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCaseID() As TextBox
            Dim ctrl As New TextBox()
            Me.txtCaseID = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCaseID"
            ctrl.Width = New Unit(150.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlreq5() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            Me.req5 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "req5"
            ctrl.ControlToValidate = "txtCaseID"
            ctrl.ErrorMessage = "Case ID is required"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            Dim caseBox As TextBox
            Dim caseRequired As RequiredFieldValidator
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            caseBox = Me.__BuildControltxtCaseID()
            parser.AddParsedSubObject(caseBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;<font face=""tahoma"" size=""2"">"))
            caseRequired = Me.__BuildControlreq5()
            parser.AddParsedSubObject(caseRequired)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </font>" & vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control17()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control18()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control16(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSubmit() As Button
            Dim ctrl As New Button()
            Me.btnSubmit = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnSubmit"
            ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            ctrl.Text = "Submit"
            ctrl.Width = New Unit(91.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlReset1() As HtmlInputReset
            Dim ctrl As New HtmlInputReset()
            Me.Reset1 = ctrl
            ctrl.ID = "Reset1"
            CType(ctrl, IAttributeAccessor).SetAttribute("size", "24")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-size: 10pt")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "reset")
            ctrl.Value = "Clear"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblEmail() As Label
            Dim ctrl As New Label()
            Me.lblEmail = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblEmail"
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblCaseID() As Label
            Dim ctrl As New Label()
            Me.lblCaseID = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseID"
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblTimeOut() As Label
            Dim ctrl As New Label()
            Me.lblTimeOut = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblTimeOut"
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            Dim submitButton As Button
            Dim resetButton As HtmlInputReset
            Dim emailLabel, caseLabel, timeOutLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            submitButton = Me.__BuildControlbtnSubmit()
            parser.AddParsedSubObject(submitButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            resetButton = Me.__BuildControlReset1()
            parser.AddParsedSubObject(resetButton)
            parser.AddParsedSubObject(New LiteralControl("</input>"))
            emailLabel = Me.__BuildControllblEmail()
            parser.AddParsedSubObject(emailLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            caseLabel = Me.__BuildControllblCaseID()
            parser.AddParsedSubObject(caseLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            timeOutLabel = Me.__BuildControllblTimeOut()
            parser.AddParsedSubObject(timeOutLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control21()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control22()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control20(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <span class=""styleStar"">*</span> mandatory fields" & vbCrLf & "                                 "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control24(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control25()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control26()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control24(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As HtmlTableRowCollection)
            Dim emailRow As HtmlTableRow = Me.__BuildControl__control11()
            __ctrl.Add(emailRow)
            Dim caseRow As HtmlTableRow = Me.__BuildControl__control15()
            __ctrl.Add(caseRow)
            Dim buttonRow As HtmlTableRow = Me.__BuildControl__control19()
            __ctrl.Add(buttonRow)
            Dim noteRow As HtmlTableRow = Me.__BuildControl__control23()
            __ctrl.Add(noteRow)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltableStatusSearch() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.tableStatusSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "tableStatusSearch"
            ctrl.Width = "600px"
            Me.__BuildControl__control10(ctrl.Rows)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleHeading")
            ctrl.Align = "left"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblCaseNumber() As Label
            Dim ctrl As New Label()
            Me.lblCaseNumber = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseNumber"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "styleHeading")
            Dim caseNumberLabel As Label
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Result Summary: </b>" & vbCrLf & "                                    "))
            caseNumberLabel = Me.__BuildControllblCaseNumber()
            parser.AddParsedSubObject(caseNumberLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control29(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control30()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control31()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control29(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "25%"
            ctrl.Align = "right"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanOngoingResolved() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanOngoingResolved = ctrl
            ctrl.ID = "spanOngoingResolved"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            ctrl.VAlign = "top"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanOngoingResolved()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control33(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control34()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control35()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control33(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Name:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanCallerName() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanCallerName = ctrl
            ctrl.ID = "spanCallerName"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            ctrl.VAlign = "top"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanCallerName()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control37(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control38()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control39()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control37(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.VAlign = "top"
            ctrl.Width = "25%"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Subject:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanSubject() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanSubject = ctrl
            ctrl.ID = "spanSubject"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.VAlign = "top"
            ctrl.Width = "75%"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanSubject()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control42()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control43()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control41(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "25%"
            ctrl.Align = "right"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Created on:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanCreatedOn() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanCreatedOn = ctrl
            ctrl.ID = "spanCreatedOn"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            ctrl.VAlign = "top"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanCreatedOn()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control46()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control47()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control45(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Last worked on:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanLastWorkedOn() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanLastWorkedOn = ctrl
            ctrl.ID = "spanLastWorkedOn"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            ctrl.VAlign = "top"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanLastWorkedOn()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control49(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control50()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control51()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control49(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Priority:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanPriority() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanPriority = ctrl
            ctrl.ID = "spanPriority"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            ctrl.VAlign = "top"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanPriority()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control53(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control54()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control55()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control53(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Problem Category:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanCategory() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanCategory = ctrl
            ctrl.ID = "spanCategory"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            ctrl.VAlign = "top"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanCategory()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control57(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control58()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control59()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control57(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "25%"
            ctrl.Align = "right"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Problem Type:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanType() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanType = ctrl
            ctrl.ID = "spanType"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            ctrl.VAlign = "top"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanType()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control61(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control62()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control63()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control61(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Department:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanDepartment() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanDepartment = ctrl
            ctrl.ID = "spanDepartment"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            ctrl.VAlign = "top"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanDepartment()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control65(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control66()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control67()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control65(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Due Date:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanDueDate() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanDueDate = ctrl
            ctrl.ID = "spanDueDate"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control71() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            ctrl.VAlign = "top"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanDueDate()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control69(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control70()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control71()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control69(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Assigned Technicians:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanAssignedTechnicians() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanAssignedTechnicians = ctrl
            ctrl.ID = "spanAssignedTechnicians"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            ctrl.VAlign = "top"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanAssignedTechnicians()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control73(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control74()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control75()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control73(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.Width = "25%"
            ctrl.VAlign = "top"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Resolved Date:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanResolvedDate() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanResolvedDate = ctrl
            ctrl.ID = "spanResolvedDate"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control79() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "75%"
            ctrl.VAlign = "top"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanResolvedDate()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control77(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control78()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control79()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control77(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control82() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.VAlign = "top"
            ctrl.Width = "25%"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Status:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanStatus() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanStatus = ctrl
            ctrl.ID = "spanStatus"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control83() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.VAlign = "top"
            ctrl.Width = "75%"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanStatus()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control81(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control82()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control83()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control80() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control81(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "right"
            ctrl.VAlign = "top"
            ctrl.Width = "25%"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <b>Description:</b>"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanDescription() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spanDescription = ctrl
            ctrl.ID = "spanDescription"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control87() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.VAlign = "top"
            ctrl.Width = "75%"
            ctrl.BgColor = "White"
            Dim span As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            span = Me.__BuildControlspanDescription()
            parser.AddParsedSubObject(span)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control85(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control86()
            __ctrl.Add(labelCell)
            Dim valueCell As HtmlTableCell = Me.__BuildControl__control87()
            __ctrl.Add(valueCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control84() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control85(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control27(ByVal __ctrl As HtmlTableRowCollection)
            Dim headingRow As HtmlTableRow = Me.__BuildControl__control28()
            __ctrl.Add(headingRow)
            Dim departmentRow, dueDateRow, techniciansRow, resolvedDateRow, statusRow, descriptionRow As HtmlTableRow
            Dim ongoingResolvedRow As HtmlTableRow = Me.__BuildControl__control32()
            __ctrl.Add(ongoingResolvedRow)
            Dim callerNameRow As HtmlTableRow = Me.__BuildControl__control36()
            __ctrl.Add(callerNameRow)
            Dim subjectRow As HtmlTableRow = Me.__BuildControl__control40()
            __ctrl.Add(subjectRow)
            Dim createdOnRow As HtmlTableRow = Me.__BuildControl__control44()
            __ctrl.Add(createdOnRow)
            Dim lastWorkedOnRow As HtmlTableRow = Me.__BuildControl__control48()
            __ctrl.Add(lastWorkedOnRow)
            Dim priorityRow As HtmlTableRow = Me.__BuildControl__control52()
            __ctrl.Add(priorityRow)
            Dim categoryRow As HtmlTableRow = Me.__BuildControl__control56()
            __ctrl.Add(categoryRow)
            Dim typeRow As HtmlTableRow = Me.__BuildControl__control60()
            __ctrl.Add(typeRow)
            departmentRow = Me.__BuildControl__control64()
            __ctrl.Add(departmentRow)
            dueDateRow = Me.__BuildControl__control68()
            __ctrl.Add(dueDateRow)
            techniciansRow = Me.__BuildControl__control72()
            __ctrl.Add(techniciansRow)
            resolvedDateRow = Me.__BuildControl__control76()
            __ctrl.Add(resolvedDateRow)
            statusRow = Me.__BuildControl__control80()
            __ctrl.Add(statusRow)
            descriptionRow = Me.__BuildControl__control84()
            __ctrl.Add(descriptionRow)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltableResult() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.tableResult = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "tableResult"
            ctrl.Width = "100%"
            ctrl.CellPadding = 3
            ctrl.CellSpacing = 4
            Me.__BuildControl__control27(ctrl.Rows)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim headerControl As header
            Dim progressTable, searchTable, resultTable As HtmlTable
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <table width=""800px"" cellpadding=""4"" cellspacing=""0"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td>" & vbCrLf & "                       "))
            headerControl = Me.__BuildControlTopHeader()
            parser.AddParsedSubObject(headerControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(836, 1179, True))
            progressTable = Me.__BuildControltableProgress()
            parser.AddParsedSubObject(progressTable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <br />" & vbCrLf & "                        "))
            searchTable = Me.__BuildControltableStatusSearch()
            parser.AddParsedSubObject(searchTable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        " & vbCrLf & "                        " & vbCrLf & "                        " & vbCrLf & "                        <br />" & vbCrLf & "                        <br />" & vbCrLf & "                        "))
            resultTable = Me.__BuildControltableResult()
            parser.AddParsedSubObject(resultTable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "                </table>" & vbCrLf & "             "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control89() As AsyncPostBackTrigger
            Dim ctrl As New AsyncPostBackTrigger()
            ctrl.ControlID = "TimerStatus"
            ctrl.EventName = "Tick"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control88(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim trigger As AsyncPostBackTrigger = Me.__BuildControl__control89()
            __ctrl.Add(trigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            Me.UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            ctrl.ID = "UpdatePanel1"
            Me.__BuildControl__control88(ctrl.Triggers)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlForm1() As HtmlForm
            Dim ctrl As New HtmlForm()
            Me.Form1 = ctrl
            ctrl.ID = "Form1"
            Dim scriptManager As ScriptManager
            Dim statusTimer As Global.System.Web.UI.Timer
            Dim panel As UpdatePanel
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbTab & vbTab))
            scriptManager = Me.__BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbTab & "    <div>" & vbCrLf & "            "))
            statusTimer = Me.__BuildControlTimerStatus()
            parser.AddParsedSubObject(statusTimer)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        "))
            panel = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As casestatus_aspx)
            __ctrl.EnableEventValidation = False
            Me.InitializeCulture()
            Dim form As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2015, 985, True))
            form = Me.__BuildControlForm1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbTab & "</body>" & vbCrLf & "</html>"))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(casestatus_aspx.__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(casestatus_aspx.__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1045041318
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace

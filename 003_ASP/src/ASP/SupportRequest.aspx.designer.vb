Option Strict On
Option Explicit On

Imports System.Drawing
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class supportrequest_aspx
    Inherits Global._SupportRequest

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/SupportRequest.aspx"
        If Not supportrequest_aspx.__initialized Then
            supportrequest_aspx.__stringResource = Me.ReadStringResource()
            Dim dependencies As String() = New String(2) {}
            dependencies(0) = "~/SupportRequest.aspx"
            dependencies(1) = "~/SupportRequest.aspx.vb"
            dependencies(2) = "~/header.ascx"
            supportrequest_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            supportrequest_aspx.__initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()> _
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim __ctrl As New ScriptManager()
        Me.ScriptManager1 = __ctrl
        __ctrl.ID = "ScriptManager1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlTopHeader() As header
        Dim __ctrl As New header()
        Me.TopHeader = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TopHeader"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblCaseWarning() As Label
        Dim __ctrl As New Label()
        Me.lblCaseWarning = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblCaseWarning"
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = Color.FromArgb(255, 51, 0)
        __ctrl.Text = "Mandatory fields not filled!"
        __ctrl.Visible = False
        __ctrl.Width = New Unit(800, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtSubject() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtSubject = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtSubject"
        __ctrl.Height = New Unit(15, UnitType.Pixel)
        __ctrl.Width = New Unit(760, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControloEdit1() As InnovaStudio.WYSIWYGEditor
        Dim __ctrl As New InnovaStudio.WYSIWYGEditor()
        Me.oEdit1 = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "oEdit1"
        __ctrl.Height = New Unit(400, UnitType.Pixel)
        __ctrl.scriptPath = "scripts/"
        __ctrl.UseTab = False
        __ctrl.Width = New Unit(807, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlreq4() As RequiredFieldValidator
        Dim __ctrl As New RequiredFieldValidator()
        Me.req4 = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "req4"
        __ctrl.ControlToValidate = "txtCallerName"
        __ctrl.ErrorMessage = "Name is required"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerName() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtCallerName = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtCallerName"
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlreg2() As RegularExpressionValidator
        Dim __ctrl As New RegularExpressionValidator()
        Me.reg2 = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "reg2"
        __ctrl.ControlToValidate = "txtCallerEmail"
        __ctrl.ErrorMessage = "Invalid Email"
        __ctrl.ValidationExpression = "\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerEmail() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtCallerEmail = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtCallerEmail"
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerAddress() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtCallerAddress = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtCallerAddress"
        __ctrl.Height = New Unit(70, UnitType.Pixel)
        __ctrl.TextMode = TextBoxMode.MultiLine
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerPhone() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtCallerPhone = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtCallerPhone"
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerMobile() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtCallerMobile = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtCallerMobile"
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerCompany() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtCallerCompany = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtCallerCompany"
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control6() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "style6")
        __ctrl.Align = "left"
        __ctrl.ColSpan = 3
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                   Custom Fields<hr />" & vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control5(ByVal __ctrl As HtmlTableCellCollection)
        Dim headerCell As HtmlTableCell = Me.__BuildControl__control6()
        __ctrl.Add(headerCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control4() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control5(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField1() As Label
        Dim __ctrl As New Label()
        Me.lblMyField1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMyField1"
        __ctrl.Text = "My Field1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control9() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim captionLabel As Label = Me.__BuildControllblMyField1()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control10() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        __ctrl.Height = "26px"
        __ctrl.Width = "6px"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtMyField1() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtMyField1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtMyField1"
        __ctrl.BorderStyle = BorderStyle.Groove
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control11() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataBox As TextBox = Me.__BuildControltxtMyField1()
        __parser.AddParsedSubObject(dataBox)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control8(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control9()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control10()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control11()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control7() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control8(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField2() As Label
        Dim __ctrl As New Label()
        Me.lblMyField2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMyField2"
        __ctrl.Text = "My Field2"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control14() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim captionLabel As Label = Me.__BuildControllblMyField2()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control15() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        __ctrl.Height = "26px"
        __ctrl.Width = "6px"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtMyField2() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtMyField2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtMyField2"
        __ctrl.BorderStyle = BorderStyle.Groove
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control16() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataBox As TextBox = Me.__BuildControltxtMyField2()
        __parser.AddParsedSubObject(dataBox)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control13(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control14()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control15()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control16()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control12() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control13(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField3() As Label
        Dim __ctrl As New Label()
        Me.lblMyField3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMyField3"
        __ctrl.Text = "My Field3"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control19() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Dim captionLabel As Label = Me.__BuildControllblMyField3()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control20() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        __ctrl.Height = "26px"
        __ctrl.Width = "6px"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtMyField3() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtMyField3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtMyField3"
        __ctrl.BorderStyle = BorderStyle.Groove
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control21() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataBox As TextBox = Me.__BuildControltxtMyField3()
        __parser.AddParsedSubObject(dataBox)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control18(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control19()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control20()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control21()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control17() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control18(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField4() As Label
        Dim __ctrl As New Label()
        Me.lblMyField4 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMyField4"
        __ctrl.Text = "My Field4"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control24() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim captionLabel As Label = Me.__BuildControllblMyField4()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control25() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        __ctrl.Height = "26px"
        __ctrl.Width = "6px"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlddlMyField4() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.ddlMyField4 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlMyField4"
        __ctrl.Height = New Unit(24, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control26() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataList As DropDownList = Me.__BuildControlddlMyField4()
        __parser.AddParsedSubObject(dataList)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control23(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control24()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control25()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control26()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control22() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control23(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField5() As Label
        Dim __ctrl As New Label()
        Me.lblMyField5 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMyField5"
        __ctrl.Text = "My Field5"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control29() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim captionLabel As Label = Me.__BuildControllblMyField5()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control30() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        __ctrl.Height = "26px"
        __ctrl.Width = "6px"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlddlMyField5() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.ddlMyField5 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlMyField5"
        __ctrl.Height = New Unit(24, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control31() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataList As DropDownList = Me.__BuildControlddlMyField5()
        __parser.AddParsedSubObject(dataList)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control28(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control29()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control30()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control31()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control27() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control28(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField6() As Label
        Dim __ctrl As New Label()
        Me.lblMyField6 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMyField6"
        __ctrl.Text = "My Field6"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control34() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim captionLabel As Label = Me.__BuildControllblMyField6()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control35() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        __ctrl.Height = "26px"
        __ctrl.Width = "6px"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlddlMyField6() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.ddlMyField6 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlMyField6"
        __ctrl.Height = New Unit(24, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control36() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataList As DropDownList = Me.__BuildControlddlMyField6()
        __parser.AddParsedSubObject(dataList)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control33(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control34()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control35()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control36()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control32() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control33(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField7() As Label
        Dim __ctrl As New Label()
        Me.lblMyField7 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMyField7"
        __ctrl.Text = "My Field7"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control39() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Dim captionLabel As Label = Me.__BuildControllblMyField7()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control40() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        __ctrl.Height = "26px"
        __ctrl.Width = "6px"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtMyField7() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtMyField7 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtMyField7"
        __ctrl.BorderStyle = BorderStyle.Groove
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control41() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataBox As TextBox = Me.__BuildControltxtMyField7()
        __parser.AddParsedSubObject(dataBox)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control38(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control39()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control40()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control41()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control37() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control38(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField8() As Label
        Dim __ctrl As New Label()
        Me.lblMyField8 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMyField8"
        __ctrl.Text = "My Field8"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control44() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Dim captionLabel As Label = Me.__BuildControllblMyField8()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control45() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        __ctrl.Height = "26px"
        __ctrl.Width = "6px"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtMyField8() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtMyField8 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtMyField8"
        __ctrl.BorderStyle = BorderStyle.Groove
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control46() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataBox As TextBox = Me.__BuildControltxtMyField8()
        __parser.AddParsedSubObject(dataBox)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control43(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control44()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control45()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control46()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control42() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control43(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField9() As Label
        Dim __ctrl As New Label()
        Me.lblMyField9 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMyField9"
        __ctrl.Text = "My Field9"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control49() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Dim captionLabel As Label = Me.__BuildControllblMyField9()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control50() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        __ctrl.Height = "26px"
        __ctrl.Width = "6px"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtMyField9() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtMyField9 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtMyField9"
        __ctrl.BorderStyle = BorderStyle.Groove
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control51() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataBox As TextBox = Me.__BuildControltxtMyField9()
        __parser.AddParsedSubObject(dataBox)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control48(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control49()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control50()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control51()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control47() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control48(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField10() As Label
        Dim __ctrl As New Label()
        Me.lblMyField10 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblMyField10"
        __ctrl.Text = "My Field10"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control54() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Dim captionLabel As Label = Me.__BuildControllblMyField10()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control55() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        __ctrl.Align = "right"
        __ctrl.Height = "26px"
        __ctrl.Width = "6px"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtMyField10() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtMyField10 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtMyField10"
        __ctrl.BorderStyle = BorderStyle.Groove
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control56() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataBox As TextBox = Me.__BuildControltxtMyField10()
        __parser.AddParsedSubObject(dataBox)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control53(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control54()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control55()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control56()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control52() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control53(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control3(ByVal __ctrl As HtmlTableRowCollection)
        Dim headerRow As HtmlTableRow = Me.__BuildControl__control4()
        __ctrl.Add(headerRow)
        Dim field1Row As HtmlTableRow = Me.__BuildControl__control7()
        __ctrl.Add(field1Row)
        Dim field2Row As HtmlTableRow = Me.__BuildControl__control12()
        __ctrl.Add(field2Row)
        Dim field3Row As HtmlTableRow = Me.__BuildControl__control17()
        __ctrl.Add(field3Row)
        Dim field4Row As HtmlTableRow = Me.__BuildControl__control22()
        __ctrl.Add(field4Row)
        Dim field5Row As HtmlTableRow = Me.__BuildControl__control27()
        __ctrl.Add(field5Row)
        Dim field6Row As HtmlTableRow = Me.__BuildControl__control32()
        __ctrl.Add(field6Row)
        Dim field7Row As HtmlTableRow = Me.__BuildControl__control37()
        __ctrl.Add(field7Row)
        Dim field8Row As HtmlTableRow = Me.__BuildControl__control42()
        __ctrl.Add(field8Row)
        Dim field9Row As HtmlTableRow = Me.__BuildControl__control47()
        __ctrl.Add(field9Row)
        Dim field10Row As HtmlTableRow = Me.__BuildControl__control52()
        __ctrl.Add(field10Row)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlTableMyFields() As HtmlTable
        Dim __ctrl As New HtmlTable()
        Me.TableMyFields = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "TableMyFields"
        __ctrl.Border = 0
        __ctrl.CellPadding = 0
        __ctrl.CellSpacing = 0
        __ctrl.Width = "300"
        Me.__BuildControl__control3(__ctrl.Rows)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control60() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "style6")
        __ctrl.ColSpan = 3
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Asset Information<hr />" & vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control59(ByVal __ctrl As HtmlTableCellCollection)
        Dim headerCell As HtmlTableCell = Me.__BuildControl__control60()
        __ctrl.Add(headerCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control58() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control59(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control63() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Select an asset type" & vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control64() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control67() As ListItem
        Dim __ctrl As New ListItem()
        __ctrl.Text = "Existing"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control68() As ListItem
        Dim __ctrl As New ListItem()
        __ctrl.Text = "New"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control66(ByVal __ctrl As ListItemCollection)
        Dim existingItem As ListItem = Me.__BuildControl__control67()
        __ctrl.Add(existingItem)
        Dim newItem As ListItem = Me.__BuildControl__control68()
        __ctrl.Add(newItem)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlddlAsset() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.ddlAsset = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlAsset"
        __ctrl.AutoPostBack = True
        __ctrl.Height = New Unit(22, UnitType.Pixel)
        __ctrl.Width = New Unit(180, UnitType.Pixel)
        Me.__BuildControl__control66(__ctrl.Items)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control65() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataList As DropDownList = Me.__BuildControlddlAsset()
        __parser.AddParsedSubObject(dataList)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control62(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control63()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control64()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control65()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control61() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control62(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblAssetName() As Label
        Dim __ctrl As New Label()
        Me.lblAssetName = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblAssetName"
        __ctrl.Text = "Asset Name"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control71() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim captionLabel As Label = Me.__BuildControllblAssetName()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control72() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlddlAssetName() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.ddlAssetName = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlAssetName"
        __ctrl.Height = New Unit(24, UnitType.Pixel)
        __ctrl.Width = New Unit(180, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control73() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataList As DropDownList = Me.__BuildControlddlAssetName()
        __parser.AddParsedSubObject(dataList)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control70(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control71()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control72()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control73()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control69() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control70(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblAssetField2() As Label
        Dim __ctrl As New Label()
        Me.lblAssetField2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblAssetField2"
        __ctrl.Text = "Asset Field2"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control76() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim captionLabel As Label = Me.__BuildControllblAssetField2()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control77() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlddlAssetField2() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.ddlAssetField2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlAssetField2"
        __ctrl.Height = New Unit(24, UnitType.Pixel)
        __ctrl.Width = New Unit(180, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control78() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataList As DropDownList = Me.__BuildControlddlAssetField2()
        __parser.AddParsedSubObject(dataList)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control75(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control76()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control77()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control78()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control74() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control75(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblAssetField3() As Label
        Dim __ctrl As New Label()
        Me.lblAssetField3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblAssetField3"
        __ctrl.Text = "Asset Field3"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control81() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim captionLabel As Label = Me.__BuildControllblAssetField3()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control82() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlddlAssetField3() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.ddlAssetField3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlAssetField3"
        __ctrl.Height = New Unit(24, UnitType.Pixel)
        __ctrl.Width = New Unit(180, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control83() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataList As DropDownList = Me.__BuildControlddlAssetField3()
        __parser.AddParsedSubObject(dataList)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control80(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control81()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control82()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control83()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control79() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control80(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblAssetField4() As Label
        Dim __ctrl As New Label()
        Me.lblAssetField4 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblAssetField4"
        __ctrl.Text = "Asset Field4"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control86() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim captionLabel As Label = Me.__BuildControllblAssetField4()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control87() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtAssetField4() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtAssetField4 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtAssetField4"
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control88() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataBox As TextBox = Me.__BuildControltxtAssetField4()
        __parser.AddParsedSubObject(dataBox)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control85(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control86()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control87()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control88()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control84() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control85(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblAssetField5() As Label
        Dim __ctrl As New Label()
        Me.lblAssetField5 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblAssetField5"
        __ctrl.Text = "Asset Field5"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control91() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim captionLabel As Label = Me.__BuildControllblAssetField5()
        __parser.AddParsedSubObject(captionLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control92() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleCaption")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    &nbsp;"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtAssetField5() As TextBox
        Dim __ctrl As New TextBox()
        Me.txtAssetField5 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtAssetField5"
        __ctrl.Height = New Unit(18, UnitType.Pixel)
        __ctrl.Width = New Unit(175, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control93() As HtmlTableCell
        Dim __ctrl As New HtmlTableCell("td")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Dim dataBox As TextBox = Me.__BuildControltxtAssetField5()
        __parser.AddParsedSubObject(dataBox)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control90(ByVal __ctrl As HtmlTableCellCollection)
        Dim captionCell As HtmlTableCell = Me.__BuildControl__control91()
        __ctrl.Add(captionCell)
        Dim spacerCell As HtmlTableCell = Me.__BuildControl__control92()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = Me.__BuildControl__control93()
        __ctrl.Add(dataCell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control89() As HtmlTableRow
        Dim __ctrl As New HtmlTableRow()
        Me.__BuildControl__control90(__ctrl.Cells)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control57(ByVal __ctrl As HtmlTableRowCollection)
        Dim headerRow As HtmlTableRow = Me.__BuildControl__control58()
        __ctrl.Add(headerRow)
        Dim assetTypeRow As HtmlTableRow = Me.__BuildControl__control61()
        __ctrl.Add(assetTypeRow)
        Dim assetNameRow As HtmlTableRow = Me.__BuildControl__control69()
        __ctrl.Add(assetNameRow)
        Dim assetField2Row As HtmlTableRow = Me.__BuildControl__control74()
        __ctrl.Add(assetField2Row)
        Dim assetField3Row As HtmlTableRow = Me.__BuildControl__control79()
        __ctrl.Add(assetField3Row)
        Dim assetField4Row As HtmlTableRow = Me.__BuildControl__control84()
        __ctrl.Add(assetField4Row)
        Dim assetField5Row As HtmlTableRow = Me.__BuildControl__control89()
        __ctrl.Add(assetField5Row)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControltableAsset() As HtmlTable
        Dim __ctrl As New HtmlTable()
        Me.tableAsset = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "tableAsset"
        __ctrl.Border = 0
        __ctrl.CellPadding = 0
        __ctrl.CellSpacing = 0
        __ctrl.Width = "300"
        Me.__BuildControl__control57(__ctrl.Rows)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnSubmit() As Button
        Dim __ctrl As New Button()
        Me.btnSubmit = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "btnSubmit"
        __ctrl.Height = New Unit(24, UnitType.Pixel)
        __ctrl.Text = "Submit"
        __ctrl.Width = New Unit(140, UnitType.Pixel)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlReset1() As HtmlInputReset
        Dim __ctrl As New HtmlInputReset()
        Me.Reset1 = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "Reset1"
        CType(__ctrl, IAttributeAccessor).SetAttribute("size", "24")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-size: 10pt; width: 80px;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "reset")
        __ctrl.Value = "Clear"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlTextBox1() As TextBox
        Dim __ctrl As New TextBox()
        Me.TextBox1 = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "TextBox1"
        __ctrl.BackColor = Color.FromArgb(224, 223, 227)
        __ctrl.BorderStyle = BorderStyle.None
        __ctrl.Height = New Unit(36, UnitType.Pixel)
        __ctrl.Width = New Unit(476, UnitType.Pixel)
        __ctrl.Wrap = False
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlHiddenField1() As HiddenField
        Dim __ctrl As New HiddenField()
        Me.HiddenField1 = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "HiddenField1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlddlProblemCategory() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.ddlProblemCategory = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlProblemCategory"
        __ctrl.AutoPostBack = True
        __ctrl.Height = New Unit(22, UnitType.Pixel)
        __ctrl.Width = New Unit(240, UnitType.Pixel)
        AddHandler __ctrl.SelectedIndexChanged, AddressOf Me.ddlProblemCategory_SelectedIndexChanged
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlddlProblemType() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.ddlProblemType = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlProblemType"
        __ctrl.Enabled = False
        __ctrl.Height = New Unit(22, UnitType.Pixel)
        __ctrl.Width = New Unit(240, UnitType.Pixel)
        __ctrl.AutoPostBack = True
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlspanKBs() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("span")
        Me.spanKBs = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "spanKBs"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <td colspan=""2"">" & vbCrLf & "                       "))
        Dim topHeaderControl As header = Me.__BuildControlTopHeader()
        __parser.AddParsedSubObject(topHeaderControl)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34347, 1299, True))
        Dim caseWarningLabel As Label = Me.__BuildControllblCaseWarning()
        __parser.AddParsedSubObject(caseWarningLabel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <br></td>" & vbCrLf &
            "                </tr>" & vbCrLf &
            "                <tr>" & vbCrLf &
            "                    <td colspan=""2"" bgcolor=""#E0DFE3"" valign=""top"" >" & vbCrLf &
            " " & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Subject<font face=""Verdana"" size=""2"">" & vbCrLf &
            "                            "))
        Dim subjectBox As TextBox = Me.__BuildControltxtSubject()
        __parser.AddParsedSubObject(subjectBox)
        __parser.AddParsedSubObject(New LiteralControl("</font>" & vbCrLf &
            "                     </td>" & vbCrLf &
            "                </tr>" & vbCrLf &
            "                <tr>" & vbCrLf &
            "                    <td bgcolor=""#E0DFE3"" colspan=""2"">" & vbCrLf &
            "                        Description<br />" & vbCrLf &
            "                        "))
        Dim descriptionEditor As InnovaStudio.WYSIWYGEditor = Me.__BuildControloEdit1()
        __parser.AddParsedSubObject(descriptionEditor)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(35646, 703, True))
        Dim nameValidator As RequiredFieldValidator = Me.__BuildControlreq4()
        __parser.AddParsedSubObject(nameValidator)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36349, 359, True))
        Dim callerNameBox As TextBox = Me.__BuildControltxtCallerName()
        __parser.AddParsedSubObject(callerNameBox)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36708, 300, True))
        Dim emailValidator As RegularExpressionValidator = Me.__BuildControlreg2()
        __parser.AddParsedSubObject(emailValidator)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37008, 275, True))
        Dim callerEmailBox As TextBox = Me.__BuildControltxtCallerEmail()
        __parser.AddParsedSubObject(callerEmailBox)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37283, 500, True))
        Dim callerAddressBox As TextBox = Me.__BuildControltxtCallerAddress()
        __parser.AddParsedSubObject(callerAddressBox)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37783, 530, True))
        Dim callerPhoneBox As TextBox = Me.__BuildControltxtCallerPhone()
        __parser.AddParsedSubObject(callerPhoneBox)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38313, 531, True))
        Dim callerMobileBox As TextBox = Me.__BuildControltxtCallerMobile()
        __parser.AddParsedSubObject(callerMobileBox)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38844, 532, True))
        Dim callerCompanyBox As TextBox = Me.__BuildControltxtCallerCompany()
        __parser.AddParsedSubObject(callerCompanyBox)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </font>" & vbCrLf &
            "                                </td>" & vbCrLf &
            "                            </tr>" & vbCrLf &
            "                        </table>" & vbCrLf &
            "                        <br>" & vbCrLf &
            "                        " & vbCrLf &
            "                        "))
        Dim myFieldsTable As HtmlTable = Me.__BuildControlTableMyFields()
        __parser.AddParsedSubObject(myFieldsTable)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        " & vbCrLf &
            "                        <br />" & vbCrLf &
            "                        <br />" & vbCrLf &
            "             "))
        Dim assetTable As HtmlTable = Me.__BuildControltableAsset()
        __parser.AddParsedSubObject(assetTable)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(39376, 315, True))
        Dim submitButton As Button = Me.__BuildControlbtnSubmit()
        __parser.AddParsedSubObject(submitButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         "))
        Dim resetButton As HtmlInputReset = Me.__BuildControlReset1()
        __parser.AddParsedSubObject(resetButton)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(39691, 4390, True))
        Dim infoBox As TextBox = Me.__BuildControlTextBox1()
        __parser.AddParsedSubObject(infoBox)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hiddenValue As HiddenField = Me.__BuildControlHiddenField1()
        __parser.AddParsedSubObject(hiddenValue)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44081, 880, True))
        Dim problemCategoryList As DropDownList = Me.__BuildControlddlProblemCategory()
        __parser.AddParsedSubObject(problemCategoryList)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44961, 374, True))
        Dim problemTypeList As DropDownList = Me.__BuildControlddlProblemType()
        __parser.AddParsedSubObject(problemTypeList)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45335, 375, True))
        Dim knowledgeBaseSpan As HtmlGenericControl = Me.__BuildControlspanKBs()
        __parser.AddParsedSubObject(knowledgeBaseSpan)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45710, 324, True))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim __ctrl As New UpdatePanel()
        Me.UpdatePanel1 = __ctrl
        __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
        __ctrl.ID = "UpdatePanel1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlForm1() As HtmlForm
        Dim __ctrl As New HtmlForm()
        Me.Form1 = __ctrl
        __ctrl.ID = "Form1"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbTab & vbTab))
        Dim scriptManagerControl As ScriptManager = Me.__BuildControlScriptManager1()
        __parser.AddParsedSubObject(scriptManagerControl)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf &
            "            <table cellpadding=""4"" cellspacing=""0"" width=""800"">" & vbCrLf &
            "                <tr>" & vbCrLf &
            "                    "))
        Dim updatePanelControl As UpdatePanel = Me.__BuildControlUpdatePanel1()
        __parser.AddParsedSubObject(updatePanelControl)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </table>" & vbCrLf & "        "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As supportrequest_aspx)
        __ctrl.EnableEventValidation = False
        Me.InitializeCulture()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46034, 934, True))
        Dim formControl As HtmlForm = Me.__BuildControlForm1()
        __parser.AddParsedSubObject(formControl)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbTab & "</body>" & vbCrLf & "</html>"))
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(supportrequest_aspx.__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(supportrequest_aspx.__fileDependencies)
    End Sub

    <DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1373144010
    End Function

    <DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

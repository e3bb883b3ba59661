Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class loadcase_aspx
    Inherits Global._LoadCase

    '''<summary>
    '''lblMobile control.
    '''</summary>
    Protected WithEvents lblMobile As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtCallerMobile control.
    '''</summary>
    Protected WithEvents txtCallerMobile As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''spanAttachments7 control.
    '''</summary>
    Protected WithEvents spanAttachments7 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''lblCompany control.
    '''</summary>
    Protected WithEvents lblCompany As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtCallerCompany control.
    '''</summary>
    Protected WithEvents txtCallerCompany As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''spanAttachments8 control.
    '''</summary>
    Protected WithEvents spanAttachments8 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''lblDepartment control.
    '''</summary>
    Protected WithEvents lblDepartment As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''ddlCallerDepartment control.
    '''</summary>
    Protected WithEvents ddlCallerDepartment As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''TableCaller control.
    '''</summary>
    Protected WithEvents TableCaller As Global.System.Web.UI.HtmlControls.HtmlTable

    '''<summary>
    '''linkButtonMyFields control.
    '''</summary>
    Protected WithEvents linkButtonMyFields As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''lblMyField1 control.
    '''</summary>
    Protected WithEvents lblMyField1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtMyField1 control.
    '''</summary>
    Protected WithEvents txtMyField1 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''lblMyField2 control.
    '''</summary>
    Protected WithEvents lblMyField2 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtMyField2 control.
    '''</summary>
    Protected WithEvents txtMyField2 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''lblMyField3 control.
    '''</summary>
    Protected WithEvents lblMyField3 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtMyField3 control.
    '''</summary>
    Protected WithEvents txtMyField3 As Global.System.Web.UI.WebControls.TextBox

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblMobile() As Label
        Dim ctrl As New Label()
        Me.lblMobile = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMobile"
        ctrl.Text = "Mobile"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control49() As HtmlTableCell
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
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerMobile() As TextBox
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
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control49()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control50()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control51()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control47() As HtmlTableRow
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control48(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlspanAttachments7() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.spanAttachments7 = ctrl
        ctrl.ID = "spanAttachments7"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblCompany() As Label
        Dim ctrl As New Label()
        Me.lblCompany = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblCompany"
        ctrl.Text = "Company"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control54() As HtmlTableCell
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
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerCompany() As TextBox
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
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control54()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control55()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control56()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control52() As HtmlTableRow
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control53(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlspanAttachments8() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.spanAttachments8 = ctrl
        ctrl.ID = "spanAttachments8"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblDepartment() As Label
        Dim ctrl As New Label()
        Me.lblDepartment = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblDepartment"
        ctrl.Text = "Department"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control59() As HtmlTableCell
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
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlddlCallerDepartment() As DropDownList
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
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control59()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control60()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control61()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control57() As HtmlTableRow
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control58(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control13(ByVal __ctrl As HtmlTableRowCollection)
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
        Dim ctrl As New Label()
        Me.lblMyField1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMyField1"
        ctrl.Text = "My Field1"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control65() As HtmlTableCell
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
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control65()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control66()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control67()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control63() As HtmlTableRow
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control64(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField2() As Label
        Dim ctrl As New Label()
        Me.lblMyField2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMyField2"
        ctrl.Text = "My Field2"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control70() As HtmlTableCell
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
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control70()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control71()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control72()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control68() As HtmlTableRow
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control69(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblMyField3() As Label
        Dim ctrl As New Label()
        Me.lblMyField3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblMyField3"
        ctrl.Text = "My Field3"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control75() As HtmlTableCell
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
        Dim cell1 As HtmlTableCell = Me.__BuildControl__control75()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = Me.__BuildControl__control76()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = Me.__BuildControl__control77()
        __ctrl.Add(cell3)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control73() As HtmlTableRow
        Dim row As New HtmlTableRow()
        Me.__BuildControl__control74(row.Cells)
        Return row
    End Function
End Class
End Namespace

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class loadcase_aspx
    Inherits Global._LoadCase

    Protected WithEvents linkButtonCaller As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents ddlCaller As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents lblCallerEmailExisting As Global.System.Web.UI.WebControls.Label
    Protected WithEvents ddlCallerEmail As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents lblCallerEmailNew As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtCallerEmail As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents spanAttachments3 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents lblName As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtCallerName As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents spanAttachments4 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents lblAddress As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtCallerAddress As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents spanAttachments5 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents lblPhone As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtCallerPhone As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents spanAttachments6 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over these builders instead of stopping inside
    ''' them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllinkButtonCaller() As LinkButton
        Dim ctrl As New LinkButton()
        ' The field is assigned before anything else, so page code and event handlers reach this
        ' instance through linkButtonCaller. Each builder below does the same with its own field.
        linkButtonCaller = ctrl
        ' The skin is applied before any other property is set, so the font settings below
        ' override the skin's values. Setting them before this call would let the skin overwrite
        ' them.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "linkButtonCaller"
        ctrl.Font.Bold = True
        ' XSmall is a named relative size, so the rendered size depends on the browser's base
        ' font.
        ctrl.Font.Size = FontUnit.XSmall
        Dim parser As IParserAccessor = ctrl
        ' The literal becomes the link's visible text. A LinkButton posts back when clicked.
        parser.AddParsedSubObject(New LiteralControl("[hide]"))
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control16() As HtmlTableCell
        ' The label column is right-aligned, so the captions sit against the spacer column.
        Dim cell As New HtmlTableCell("td")
        cell.Align = "right"
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            New/Existing"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control17() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        ' The non-breaking space stops the empty spacer cell from collapsing, which keeps the gap
        ' between label and field.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;"))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control20() As ListItem
        Dim item As New ListItem()
        ' With no Value set, the item's Value returns its Text, so code that reads SelectedValue
        ' sees "Existing".
        item.Text = "Existing"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control21() As ListItem
        Dim item As New ListItem()
        item.Text = "New"
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control19(ByVal __ctrl As ListItemCollection)
        ' Existing is added first, so it is the default selection on first load and has index 0,
        ' with New at index 1. Reordering these calls changes which mode a fresh page starts in
        ' and breaks any code that tests SelectedIndex.
        Dim existingItem As ListItem = __BuildControl__control20()
        __ctrl.Add(existingItem)
        Dim newItem As ListItem = __BuildControl__control21()
        __ctrl.Add(newItem)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlddlCaller() As DropDownList
        Dim ctrl As New DropDownList()
        ddlCaller = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlCaller"
        ' Changing between Existing and New posts back at once, and ddlCaller_SelectedIndexChanged
        ' runs on the server.
        ctrl.AutoPostBack = True
        ' The drop-down lists are 205 pixels wide and 22 high, while the text boxes are 200 by 18.
        ' A change to one size should be matched in the others so the data column stays even.
        ctrl.Height = New Unit(22.0R, UnitType.Pixel)
        ctrl.Width = New Unit(205.0R, UnitType.Pixel)
        ' The static Existing and New items are added here, before the handler is attached, so
        ' filling the list never counts as a selection change.
        __BuildControl__control19(ctrl.Items)
        AddHandler ctrl.SelectedIndexChanged, AddressOf ddlCaller_SelectedIndexChanged
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control18() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        ' The class attribute is set through IAttributeAccessor, so it renders as written on the
        ' td element.
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim dropDown As DropDownList
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        dropDown = __BuildControlddlCaller()
        parser.AddParsedSubObject(dropDown)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control15(ByVal __ctrl As HtmlTableCellCollection)
        Dim labelCell As HtmlTableCell = __BuildControl__control16()
        __ctrl.Add(labelCell)
        Dim spacerCell As HtmlTableCell = __BuildControl__control17()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = __BuildControl__control18()
        __ctrl.Add(dataCell)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control14() As HtmlTableRow
        Dim row As New HtmlTableRow()
        ' Cells are added straight to row.Cells, so the row owns them. A cell that is also added
        ' to another row would be moved there.
        __BuildControl__control15(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblCallerEmailExisting() As Label
        Dim ctrl As New Label()
        lblCallerEmailExisting = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblCallerEmailExisting"
        ' This label and lblCallerEmailNew both read Email, but they are separate controls in
        ' separate rows. This one sits beside ddlCallerEmail and the other beside txtCallerEmail,
        ' so each row can be shown or hidden on its own.
        ctrl.Text = "Email"
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control24() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Align = "right"
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        lbl = __BuildControllblCallerEmailExisting()
        parser.AddParsedSubObject(lbl)
        ' The trailing line break sits inside the label cell, after the label, and adds height to
        ' that cell.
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

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlddlCallerEmail() As DropDownList
        Dim ctrl As New DropDownList()
        ddlCallerEmail = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlCallerEmail"
        ' Items already in the list stay when data is bound, and bound items are added after them.
        ' Binding again on a postback without clearing Items therefore lists each address twice.
        ctrl.AppendDataBoundItems = True
        ' Every selection change posts the page back and runs ddlCallerEmail_SelectedIndexChanged.
        ' That handler must match the EventHandler signature and be reachable from this class.
        ctrl.AutoPostBack = True
        ctrl.Height = New Unit(22.0R, UnitType.Pixel)
        ctrl.Width = New Unit(205.0R, UnitType.Pixel)
        AddHandler ctrl.SelectedIndexChanged, AddressOf ddlCallerEmail_SelectedIndexChanged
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

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control23(ByVal __ctrl As HtmlTableCellCollection)
        Dim labelCell As HtmlTableCell = __BuildControl__control24()
        __ctrl.Add(labelCell)
        Dim spacerCell As HtmlTableCell = __BuildControl__control25()
        __ctrl.Add(spacerCell)
        Dim dataCell As HtmlTableCell = __BuildControl__control26()
        __ctrl.Add(dataCell)
    End Sub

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

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control31() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "styleData")
        Dim txt As TextBox
        Dim parser As IParserAccessor = cell
        ' The font tag wraps only the text box. The opening and closing literals must stay paired
        ' around the control added between them.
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

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control27() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control28(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlspanAttachments3() As HtmlGenericControl
        ' The span starts empty. With its ID set, server code can fill it or hide it by name.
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

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control34() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Align = "right"
        Dim span As HtmlGenericControl
        Dim lbl As Label
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        ' Each span is added before its label, so any content put into it renders to the left of
        ' the caption.
        span = __BuildControlspanAttachments3()
        parser.AddParsedSubObject(span)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        lbl = __BuildControllblName()
        parser.AddParsedSubObject(lbl)
        ' The markup after the Name label is read from the page's string resource, not an inline
        ' literal. The two numbers are its offset and length there, and True marks it ASCII-only.
        ' Both numbers must match that resource, or the cell renders a wrong or cut slice of text.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23391, 293, True))
        Return cell
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control35() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        ' This spacer holds two non-breaking spaces, unlike the single one in the other rows.
        ' Because the table sizes each column to its widest cell, this cell sets the spacer
        ' column's width.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            &nbsp;&nbsp;"))
        Return cell
    End Function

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

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control32() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control33(row.Cells)
        Return row
    End Function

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

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtCallerAddress() As TextBox
        Dim ctrl As New TextBox()
        txtCallerAddress = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtCallerAddress"
        ' Height is set before TextMode. This order has no effect on the result, because both are
        ' plain properties read at render time.
        ctrl.Height = New Unit(70.0R, UnitType.Pixel)
        ' MultiLine makes the box render as a textarea. The 70-pixel height gives several lines
        ' for a postal address, while the other text boxes stay one line at 18 pixels.
        ctrl.TextMode = TextBoxMode.MultiLine
        ctrl.Width = New Unit(200.0R, UnitType.Pixel)
        Return ctrl
    End Function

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

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control37() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control38(row.Cells)
        Return row
    End Function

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

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control42() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control43(row.Cells)
        Return row
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlspanAttachments6() As HtmlGenericControl
        ' The ID is set so the span can be found by name and gets a stable client ID.
        Dim ctrl As New HtmlGenericControl("span")
        spanAttachments6 = ctrl
        ctrl.ID = "spanAttachments6"
        Return ctrl
    End Function
End Class
End Namespace

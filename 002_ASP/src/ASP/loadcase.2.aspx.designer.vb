Namespace ASP
Partial Public Class loadcase_aspx
    Inherits Global._LoadCase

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

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control78() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control79(ctrl.Cells)

        Return ctrl

    End Function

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

End Class
End Namespace

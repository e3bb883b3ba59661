Namespace ASP
Partial Public Class loadcase_aspx
    Inherits _LoadCase

    '''<summary>
    '''Control __BuildControl__control11.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control11(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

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

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow

        Me.__BuildControl__control11(__ctrl.Cells)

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

        __ctrl = New System.Web.UI.WebControls.ListBox

        Me.lstOtherCasesFromCallerEntryID = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "lstOtherCasesFromCallerEntryID"

        __ctrl.Height = New System.Web.UI.WebControls.Unit(19, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.Visible = False

        __ctrl.Width = New System.Web.UI.WebControls.Unit(96, System.Web.UI.WebControls.UnitType.Pixel)

        __BuildControllstOtherCasesFromCallerEntryID = __ctrl

    End Function


End Class
End Namespace

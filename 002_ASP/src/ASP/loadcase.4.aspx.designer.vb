Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class loadcase_aspx
    Inherits Global._LoadCase

    '''<summary>
    '''__BuildControl__control124 builder method.
    '''</summary>
    '''<remarks>
    '''This function has been generated as a -build method to satisfy the ASP.NET build provider.
    '''It should not be called or used from your code.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control124() As System.Web.UI.HtmlControls.HtmlTableCell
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
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.VAlign = "top"
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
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
End Class
End Namespace

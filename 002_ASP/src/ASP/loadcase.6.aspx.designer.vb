Imports System.Drawing
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class loadcase_aspx
    Inherits Global._LoadCase

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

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

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control213(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control214()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control212() As HtmlTableRow
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control213(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control218(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(181, 199, 222)
        __ctrl.ForeColor = Color.FromArgb(74, 60, 140)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control219(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(231, 231, 255)
        __ctrl.ForeColor = Color.FromArgb(74, 60, 140)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control220(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(231, 231, 255)
        __ctrl.ForeColor = Color.FromArgb(74, 60, 140)
        __ctrl.HorizontalAlign = HorizontalAlign.Right
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control221(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(115, 138, 156)
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = Color.FromArgb(247, 247, 247)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control222(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(74, 60, 140)
        __ctrl.Font.Bold = True
        __ctrl.ForeColor = Color.FromArgb(247, 247, 247)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control223(ByVal __ctrl As TableItemStyle)
        __ctrl.BackColor = Color.FromArgb(247, 247, 247)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlgvOtherCases() As GridView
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

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control216(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control217()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control215() As HtmlTableRow
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control216(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control211(ByVal __ctrl As HtmlTableRowCollection)
        Dim firstRow As HtmlTableRow = __BuildControl__control212()
        __ctrl.Add(firstRow)
        Dim secondRow As HtmlTableRow = __BuildControl__control215()
        __ctrl.Add(secondRow)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlTableOtherCases() As HtmlTable
        Dim table As HtmlTable = New HtmlTable()
        TableOtherCases = table
        table.ID = "TableOtherCases"
        table.Width = "810"
        __BuildControl__control211(table.Rows)
        Return table
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control210() As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        cell.ColSpan = 2
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 780px")
        cell.VAlign = "top"
        cell.Width = "290"
        Dim otherCasesButton As LinkButton
        Dim otherCasesTable As HtmlTable
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32113, 261, True))
        otherCasesButton = __BuildControllinkButtonOtherCases()
        parser.AddParsedSubObject(otherCasesButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </b></span></b>" & vbCrLf & "                                            <hr style=""width: 808px"" />" & vbCrLf & "                                            "))
        otherCasesTable = __BuildControlTableOtherCases()
        parser.AddParsedSubObject(otherCasesTable)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control209(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control210()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control208() As HtmlTableRow
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control209(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllinkButtonNotes() As LinkButton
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
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
        spanAttachments16 = ctrl
        ctrl.ID = "spanAttachments16"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlspanAttachments17() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
        spanAttachments17 = ctrl
        ctrl.ID = "spanAttachments17"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblNotes() As Label
        Dim ctrl As Label = New Label()
        lblNotes = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblNotes"
        ctrl.Text = "Notes"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNotes() As TextBox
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

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control229(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control230()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control228() As HtmlTableRow
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control229(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control233() As HtmlTableCell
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
        Dim labelCell As HtmlTableCell = __BuildControl__control233()
        __ctrl.Add(labelCell)
        Dim inputCell As HtmlTableCell = __BuildControl__control234()
        __ctrl.Add(inputCell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control231() As HtmlTableRow
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control232(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control227(ByVal __ctrl As HtmlTableRowCollection)
        Dim firstRow As HtmlTableRow = __BuildControl__control228()
        __ctrl.Add(firstRow)
        Dim secondRow As HtmlTableRow = __BuildControl__control231()
        __ctrl.Add(secondRow)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlTableNotes() As HtmlTable
        Dim table As HtmlTable = New HtmlTable()
        TableNotes = table
        table.ID = "TableNotes"
        table.Width = "810"
        __BuildControl__control227(table.Rows)
        Return table
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control226() As HtmlTableCell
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

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control225(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControl__control226()
        __ctrl.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control224() As HtmlTableRow
        Dim row As HtmlTableRow = New HtmlTableRow()
        __BuildControl__control225(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As HtmlTableRowCollection)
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
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <table cellpadding=""4"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td width=""800"" valign=""top"" bgcolor=""#FFFFFF"">" & vbCrLf & "                        "))
        headerCtrl = __BuildControlTopHeader()
        parser.AddParsedSubObject(headerCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32374, 532, True))
        busyImage = __BuildControlbusyCase()
        parser.AddParsedSubObject(busyImage)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32906, 490, True))
        timeOutSpan = __BuildControlspanTimeOutCase()
        parser.AddParsedSubObject(timeOutSpan)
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
        Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
        trigger.ControlID = "TimerLoadCase"
        trigger.EventName = "Tick"
        Return trigger
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control235(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim trigger As AsyncPostBackTrigger = __BuildControl__control236()
        __ctrl.Add(trigger)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanelCase() As UpdatePanel
        Dim panel As UpdatePanel = New UpdatePanel()
        UpdatePanelCase = panel
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control2))
        panel.ID = "UpdatePanelCase"
        __BuildControl__control235(panel.Triggers)
        Return panel
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlFooter() As Global.ASP.footer
        Dim ctrl As Global.ASP.footer = New Global.ASP.footer()
        Footer = ctrl
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "Footer"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlForm1() As HtmlForm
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
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33861, 325, True))
        footerCtrl = __BuildControlFooter()
        parser.AddParsedSubObject(footerCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "           "))
        Return form
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As loadcase_aspx)
        __ctrl.EnableEventValidation = False
        InitializeCulture()
        Dim pageForm As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34186, 1803, True))
        pageForm = __BuildControlForm1()
        parser.AddParsedSubObject(pageForm)
        parser.AddParsedSubObject(New LiteralControl("     " & vbCrLf & "    </body>" & vbCrLf & "</html>"))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
    End Sub
End Class
End Namespace

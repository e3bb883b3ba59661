Option Strict On
Option Explicit On

Imports System.Drawing
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class kb_aspx
    Inherits Global.KnowledgeBasePage

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/KB.aspx"
        If Not kb_aspx.__initialized Then
            kb_aspx.__stringResource = Me.ReadStringResource()
            Dim dependencies As String() = New String(2) {}
            dependencies(0) = "~/KB.aspx"
            dependencies(1) = "~/kb.aspx.vb"
            dependencies(2) = "~/header.ascx"
            kb_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            kb_aspx.__initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim manager As New ScriptManager()
        Me.ScriptManager1 = manager
        manager.ID = "ScriptManager1"
        Return manager
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTopHeader() As Global.ASP.header
        Dim headerControl As New Global.ASP.header()
        Me.TopHeader = headerControl
        CType(headerControl, UserControl).InitializeAsUserControl(Me.Page)
        CType(headerControl, Control).ID = "TopHeader"
        Return headerControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlProblemCategory() As DropDownList
        Dim list As New DropDownList()
        Me.ddlProblemCategory = list
        list.TemplateControl = Me
        list.ApplyStyleSheetSkin(Me)
        list.ID = "ddlProblemCategory"
        list.AutoPostBack = True
        list.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
        list.Height = New Unit(22.0R, UnitType.Pixel)
        list.Width = New Unit(200.0R, UnitType.Pixel)
        Return list
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlProblemType() As DropDownList
        Dim list As New DropDownList()
        Me.ddlProblemType = list
        list.TemplateControl = Me
        list.ApplyStyleSheetSkin(Me)
        list.ID = "ddlProblemType"
        list.AutoPostBack = True
        list.Enabled = False
        list.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
        list.Height = New Unit(22.0R, UnitType.Pixel)
        list.Width = New Unit(200.0R, UnitType.Pixel)
        Return list
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtKeywords() As TextBox
        Dim box As New TextBox()
        Me.txtKeywords = box
        box.TemplateControl = Me
        box.ApplyStyleSheetSkin(Me)
        box.ID = "txtKeywords"
        box.Height = New Unit(16.0R, UnitType.Pixel)
        box.Width = New Unit(200.0R, UnitType.Pixel)
        Return box
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlcmdSearch() As Button
        Dim searchButton As New Button()
        Me.cmdSearch = searchButton
        searchButton.TemplateControl = Me
        searchButton.ApplyStyleSheetSkin(Me)
        searchButton.ID = "cmdSearch"
        searchButton.Height = New Unit(22.0R, UnitType.Pixel)
        searchButton.Text = "Search"
        Return searchButton
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblKBid() As Label
        Dim idLabel As New Label()
        Me.lblKBid = idLabel
        idLabel.TemplateControl = Me
        idLabel.ApplyStyleSheetSkin(Me)
        idLabel.ID = "lblKBid"
        idLabel.Text = "Label"
        idLabel.Visible = False
        Return idLabel
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblProblem() As Label
        Dim problemLabel As New Label()
        Me.lblProblem = problemLabel
        problemLabel.TemplateControl = Me
        problemLabel.ApplyStyleSheetSkin(Me)
        problemLabel.ID = "lblProblem"
        problemLabel.ForeColor = Color.FromArgb(255, 51, 0)
        Return problemLabel
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlSelectedNodeStyle(ByVal style As TreeNodeStyle)
        style.BackColor = Color.FromArgb(255, 255, 204)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControlRootNodeStyle(ByVal style As TreeNodeStyle)
        style.Font.Bold = True
        style.ForeColor = Color.Black
        style.Width = New Unit(800.0R, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControlNodeStyle(ByVal style As TreeNodeStyle)
        style.HorizontalPadding = New Unit(7.0R, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControlLeafNodeStyle(ByVal style As TreeNodeStyle)
        style.HorizontalPadding = New Unit(7.0R, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControltvProblems() As TreeView
        Dim tree As New TreeView()
        Me.tvProblems = tree
        tree.ApplyStyleSheetSkin(Me)
        tree.ID = "tvProblems"
        tree.Width = New Unit(800.0R, UnitType.Pixel)
        tree.ShowLines = True
        Me.__BuildControlSelectedNodeStyle(tree.SelectedNodeStyle)
        Me.__BuildControlRootNodeStyle(tree.RootNodeStyle)
        Me.__BuildControlNodeStyle(tree.NodeStyle)
        Me.__BuildControlLeafNodeStyle(tree.LeafNodeStyle)
        Return tree
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlProblemsTreeCell() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Width = "800px"
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim tree As TreeView = Me.__BuildControltvProblems()
        parser.AddParsedSubObject(tree)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlProblemsTreeCells(ByVal cells As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = Me.__BuildControlProblemsTreeCell()
        cells.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlProblemsTreeRow() As HtmlTableRow
        Dim row As New HtmlTableRow()
        Me.__BuildControlProblemsTreeCells(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblPrintableVersion() As Label
        Dim printLabel As New Label()
        Me.lblPrintableVersion = printLabel
        printLabel.ApplyStyleSheetSkin(Me)
        printLabel.ID = "lblPrintableVersion"
        Return printLabel
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrintableVersionCell() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Align = "right"
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                     " & vbCrLf & "                                                                    "))
        Dim printLabel As Label = Me.__BuildControllblPrintableVersion()
        parser.AddParsedSubObject(printLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    |  <a href=""#top""> Top</a>" & vbCrLf & "                                                                "))
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlPrintableVersionCells(ByVal cells As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = Me.__BuildControlPrintableVersionCell()
        cells.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrintableVersionRow() As HtmlTableRow
        Dim row As New HtmlTableRow()
        Me.__BuildControlPrintableVersionCells(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlspanSubject() As HtmlGenericControl
        Dim span As New HtmlGenericControl("span")
        Me.spanSubject = span
        span.ID = "spanSubject"
        Return span
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlspanDescription() As HtmlGenericControl
        Dim span As New HtmlGenericControl("span")
        Me.spanDescription = span
        span.ID = "spanDescription"
        Return span
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSubjectCell() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    <a name=""subject"">"))
        Dim subject As HtmlGenericControl = Me.__BuildControlspanSubject()
        parser.AddParsedSubObject(subject)
        parser.AddParsedSubObject(New LiteralControl("</a><br>" & vbCrLf & "                                                                    "))
        Dim description As HtmlGenericControl = Me.__BuildControlspanDescription()
        parser.AddParsedSubObject(description)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlSubjectCells(ByVal cells As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = Me.__BuildControlSubjectCell()
        cells.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlSubjectRow() As HtmlTableRow
        Dim row As New HtmlTableRow()
        Me.__BuildControlSubjectCells(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlDescriptionRows(ByVal rows As HtmlTableRowCollection)
        Dim printRow As HtmlTableRow = Me.__BuildControlPrintableVersionRow()
        rows.Add(printRow)
        Dim subjectRow As HtmlTableRow = Me.__BuildControlSubjectRow()
        rows.Add(subjectRow)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControltableDescription() As HtmlTable
        Dim table As New HtmlTable()
        Me.tableDescription = table
        table.ID = "tableDescription"
        table.Align = "center"
        table.Width = "100%"
        table.CellSpacing = 4
        table.CellPadding = 1
        table.BgColor = "White"
        Me.__BuildControlDescriptionRows(table.Rows)
        Return table
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDescriptionCell() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        cell.Width = "800px"
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    <br />" & vbCrLf & "                                                        "))
        Dim table As HtmlTable = Me.__BuildControltableDescription()
        parser.AddParsedSubObject(table)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlDescriptionCells(ByVal cells As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = Me.__BuildControlDescriptionCell()
        cells.Add(cell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlDescriptionRow() As HtmlTableRow
        Dim row As New HtmlTableRow()
        Me.__BuildControlDescriptionCells(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlProblemsRows(ByVal rows As HtmlTableRowCollection)
        Dim treeRow As HtmlTableRow = Me.__BuildControlProblemsTreeRow()
        rows.Add(treeRow)
        Dim descriptionRow As HtmlTableRow = Me.__BuildControlDescriptionRow()
        rows.Add(descriptionRow)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControltableProblems() As HtmlTable
        Dim table As New HtmlTable()
        Me.tableProblems = table
        table.TemplateControl = Me
        table.ID = "tableProblems"
        table.Width = "800px"
        Me.__BuildControlProblemsRows(table.Rows)
        Return table
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlUpdatePanelContent(ByVal container As Control)
        Dim parser As IParserAccessor = container
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9187, 2889, True))
        Dim categoryList As DropDownList = Me.__BuildControlddlProblemCategory()
        parser.AddParsedSubObject(categoryList)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12076, 904, True))
        Dim typeList As DropDownList = Me.__BuildControlddlProblemType()
        parser.AddParsedSubObject(typeList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td width=""40%"">" & vbCrLf & "                                                                    "))
        Dim keywordsBox As TextBox = Me.__BuildControltxtKeywords()
        parser.AddParsedSubObject(keywordsBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        Dim searchButton As Button = Me.__BuildControlcmdSearch()
        parser.AddParsedSubObject(searchButton)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12980, 356, True))
        Dim idLabel As Label = Me.__BuildControllblKBid()
        parser.AddParsedSubObject(idLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td align=""center"" colspan=""3"" width=""90%"">" & vbCrLf & "                                                                    "))
        Dim problemLabel As Label = Me.__BuildControllblProblem()
        parser.AddParsedSubObject(problemLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13336, 695, True))
        Dim problemsTable As HtmlTable = Me.__BuildControltableProblems()
        parser.AddParsedSubObject(problemsTable)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </table>" & vbCrLf & "                    "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanelMyCases() As UpdatePanel
        Dim panel As New UpdatePanel()
        Me.UpdatePanelMyCases = panel
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlUpdatePanelContent))
        panel.ID = "UpdatePanelMyCases"
        panel.UpdateMode = UpdatePanelUpdateMode.Conditional
        Return panel
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlForm1() As HtmlForm
        Dim form As New HtmlForm()
        Me.Form1 = form
        form.ID = "Form1"
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Dim manager As ScriptManager = Me.__BuildControlScriptManager1()
        parser.AddParsedSubObject(manager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <table cellpadding=""4"" cellspacing=""0"" width=""810px"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td width=""800"" valign=""top"" bgcolor=""#FFFFFF"">" & vbCrLf & "                       "))
        Dim headerControl As Global.ASP.header = Me.__BuildControlTopHeader()
        parser.AddParsedSubObject(headerControl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14031, 484, True))
        Dim panel As UpdatePanel = Me.__BuildControlUpdatePanelMyCases()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14515, 775, True))
        Return form
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal page As kb_aspx)
        page.EnableEventValidation = False
        Me.InitializeCulture()
        Dim parser As IParserAccessor = page
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15290, 546, True))
        Dim form As HtmlForm = Me.__BuildControlForm1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        " & vbCrLf & "</body>" & vbCrLf & "</html>"))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(kb_aspx.__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(kb_aspx.__fileDependencies)
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -742404705
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

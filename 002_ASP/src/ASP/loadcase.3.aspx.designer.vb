Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.Caching
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.HtmlControls.HtmlControl
Imports System
Imports Microsoft.VisualBasic
Namespace ASP
''' <summary>
'''loadcase_aspx class.
'''</summary>
''' <remarks>
'''Auto-generated class.
'''</remarks>
Partial Public Class loadcase_aspx
    Inherits Global._LoadCase

    '''<summary>
    '''__BuildControl__control108 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control108() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control109(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control62 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control62(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableRowCollection)

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl1 = Me.__BuildControl__control63()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl2 = Me.__BuildControl__control68()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl3 = Me.__BuildControl__control73()
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl4 = Me.__BuildControl__control78()
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl5 = Me.__BuildControl__control83()
        __ctrl.Add(__ctrl5)
        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl6 = Me.__BuildControl__control88()
        __ctrl.Add(__ctrl6)
        Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl7 = Me.__BuildControl__control93()
        __ctrl.Add(__ctrl7)
        Dim __ctrl8 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl8 = Me.__BuildControl__control98()
        __ctrl.Add(__ctrl8)
        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl9 = Me.__BuildControl__control103()
        __ctrl.Add(__ctrl9)
        Dim __ctrl10 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl10 = Me.__BuildControl__control108()
        __ctrl.Add(__ctrl10)
    End Sub

    '''<summary>
    '''Builds the control tree for control 'TableMyFields'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTableMyFields() As System.Web.UI.HtmlControls.HtmlTable

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTable

        __ctrl = New System.Web.UI.HtmlControls.HtmlTable()
        Me.TableMyFields = __ctrl

        __ctrl.ID = "TableMyFields"
        __ctrl.Border = 0
        __ctrl.CellPadding = 0
        __ctrl.CellSpacing = 0
        __ctrl.Width = "300"

        Me.__BuildControl__control62(__ctrl.Rows)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control12 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control12() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __parser = __ctrl

        __ctrl.VAlign = "top"
        __ctrl.Width = "290"

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <b><span class=""styleSubHeading"">Caller Information</span>&nbsp;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
        Dim __ctrl2 As LinkButton
        __ctrl2 = Me.__BuildControllinkButtonCaller()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23684, 290, True))
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlTable
        __ctrl3 = Me.__BuildControlTableCaller()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23974, 426, True))
        Dim __ctrl4 As LinkButton
        __ctrl4 = Me.__BuildControllinkButtonMyFields()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            </b>&nbsp;<hr style=""width: 295px"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlTable
        __ctrl5 = Me.__BuildControlTableMyFields()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24400, 394, True))

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'linkButtonProblem'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllinkButtonProblem() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As System.Web.UI.WebControls.LinkButton

        Dim __parser As System.Web.UI.IParserAccessor

        __ctrl = New System.Web.UI.WebControls.LinkButton()
        Me.linkButtonProblem = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "linkButtonProblem"
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.XSmall
        __parser = __ctrl
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("[hide]"))

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments9'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments9() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments9 = __ctrl

        __ctrl.ID = "spanAttachments9"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'lblProblemCategory'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblProblemCategory() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        Me.lblProblemCategory = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblProblemCategory"
        __ctrl.Text = "Category"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'ddlProblemCategory'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlProblemCategory() As System.Web.UI.WebControls.DropDownList

        Dim __ctrl As System.Web.UI.WebControls.DropDownList

        __ctrl = New System.Web.UI.WebControls.DropDownList()
        Me.ddlProblemCategory = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlProblemCategory"
        __ctrl.AutoPostBack = True
        __ctrl.Height = New System.Web.UI.WebControls.Unit(22, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(240, System.Web.UI.WebControls.UnitType.Pixel)

        AddHandler __ctrl.SelectedIndexChanged, AddressOf Me.ddlProblemCategory_SelectedIndexChanged

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments10'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments10() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments10 = __ctrl

        __ctrl.ID = "spanAttachments10"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments11'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments11() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments11 = __ctrl

        __ctrl.ID = "spanAttachments11"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'lblProblemType'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblProblemType() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        Me.lblProblemType = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblProblemType"
        __ctrl.Text = "Type"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'ddlProblemType'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlProblemType() As System.Web.UI.WebControls.DropDownList

        Dim __ctrl As System.Web.UI.WebControls.DropDownList

        __ctrl = New System.Web.UI.WebControls.DropDownList()
        Me.ddlProblemType = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlProblemType"
        __ctrl.Enabled = False
        __ctrl.Height = New System.Web.UI.WebControls.Unit(22, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(240, System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments12'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments12() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments12 = __ctrl

        __ctrl.ID = "spanAttachments12"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments13'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments13() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments13 = __ctrl

        __ctrl.ID = "spanAttachments13"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'lblStatus'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblStatus() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        Me.lblStatus = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblStatus"
        __ctrl.Text = "Status"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'ddlStatus'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlStatus() As System.Web.UI.WebControls.DropDownList

        Dim __ctrl As System.Web.UI.WebControls.DropDownList

        __ctrl = New System.Web.UI.WebControls.DropDownList()
        Me.ddlStatus = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlStatus"
        __ctrl.Height = New System.Web.UI.WebControls.Unit(22, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(240, System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control119 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control119() As System.Web.UI.WebControls.ListItem

        Dim __ctrl As System.Web.UI.WebControls.ListItem

        __ctrl = New System.Web.UI.WebControls.ListItem()

        __ctrl.Text = "Low"

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control120 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control120() As System.Web.UI.WebControls.ListItem

        Dim __ctrl As System.Web.UI.WebControls.ListItem

        __ctrl = New System.Web.UI.WebControls.ListItem()

        __ctrl.Text = "Normal"

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control121 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control121() As System.Web.UI.WebControls.ListItem

        Dim __ctrl As System.Web.UI.WebControls.ListItem

        __ctrl = New System.Web.UI.WebControls.ListItem()

        __ctrl.Text = "High"

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control118 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control118(ByVal __ctrl As System.Web.UI.WebControls.ListItemCollection)

        Dim __ctrl1 As System.Web.UI.WebControls.ListItem
        __ctrl1 = Me.__BuildControl__control119()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As System.Web.UI.WebControls.ListItem
        __ctrl2 = Me.__BuildControl__control120()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As System.Web.UI.WebControls.ListItem
        __ctrl3 = Me.__BuildControl__control121()
        __ctrl.Add(__ctrl3)
    End Sub

    '''<summary>
    '''Builds the control tree for control 'ddlPriority'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlPriority() As System.Web.UI.WebControls.DropDownList

        Dim __ctrl As System.Web.UI.WebControls.DropDownList

        __ctrl = New System.Web.UI.WebControls.DropDownList()
        Me.ddlPriority = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlPriority"
        __ctrl.Height = New System.Web.UI.WebControls.Unit(22, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(100, System.Web.UI.WebControls.UnitType.Pixel)

        Me.__BuildControl__control118(__ctrl.Items)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control117 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control117() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.VAlign = "top"
        __parser = __ctrl
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24794, 284, True))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl2 = Me.__BuildControlspanAttachments9()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl3 As System.Web.UI.WebControls.Label
        __ctrl3 = Me.__BuildControllblProblemCategory()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl4 As System.Web.UI.WebControls.DropDownList
        __ctrl4 = Me.__BuildControlddlProblemCategory()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25078, 344, True))
        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl5 = Me.__BuildControlspanAttachments10()
        __parser.AddParsedSubObject(__ctrl5)
        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl6 = Me.__BuildControlspanAttachments11()
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl7 As System.Web.UI.WebControls.Label
        __ctrl7 = Me.__BuildControllblProblemType()
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&nbsp;</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl8 As System.Web.UI.WebControls.DropDownList
        __ctrl8 = Me.__BuildControlddlProblemType()
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25422, 359, True))
        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl9 = Me.__BuildControlspanAttachments12()
        __parser.AddParsedSubObject(__ctrl9)
        Dim __ctrl10 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl10 = Me.__BuildControlspanAttachments13()
        __parser.AddParsedSubObject(__ctrl10)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl11 As System.Web.UI.WebControls.Label
        __ctrl11 = Me.__BuildControllblStatus()
        __parser.AddParsedSubObject(__ctrl11)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl12 As System.Web.UI.WebControls.DropDownList
        __ctrl12 = Me.__BuildControlddlStatus()
        __parser.AddParsedSubObject(__ctrl12)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25781, 511, True))
        Dim __ctrl13 As System.Web.UI.WebControls.DropDownList
        __ctrl13 = Me.__BuildControlddlPriority()
        __parser.AddParsedSubObject(__ctrl13)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26292, 258, True))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control116 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control116(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl1 = Me.__BuildControl__control117()
        __ctrl.Add(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControl__control115 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control115() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control116(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'linkButtonTechnicians'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllinkButtonTechnicians() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As System.Web.UI.WebControls.LinkButton

        Dim __parser As System.Web.UI.IParserAccessor

        __ctrl = New System.Web.UI.WebControls.LinkButton()
        Me.linkButtonTechnicians = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "linkButtonTechnicians"
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.XSmall
        __parser = __ctrl
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("[hide]"))

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments14'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments14() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments14 = __ctrl

        __ctrl.ID = "spanAttachments14"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'spanAttachments15'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlspanAttachments15() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.spanAttachments15 = __ctrl

        __ctrl.ID = "spanAttachments15"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'lblTechnicians'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllblTechnicians() As System.Web.UI.WebControls.Label

        Dim __ctrl As System.Web.UI.WebControls.Label

        __ctrl = New System.Web.UI.WebControls.Label()
        Me.lblTechnicians = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "lblTechnicians"
        __ctrl.Text = "Select a Technician"

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'ddlTechnicians'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlTechnicians() As System.Web.UI.WebControls.DropDownList

        Dim __ctrl As System.Web.UI.WebControls.DropDownList

        __ctrl = New System.Web.UI.WebControls.DropDownList()
        Me.ddlTechnicians = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ddlTechnicians"
        __ctrl.Height = New System.Web.UI.WebControls.Unit(24, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(240, System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control128 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control128() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl2 = Me.__BuildControlspanAttachments14()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl3 = Me.__BuildControlspanAttachments15()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl4 As System.Web.UI.WebControls.Label
        __ctrl4 = Me.__BuildControllblTechnicians()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    &nbsp;&nbsp;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl5 As System.Web.UI.WebControls.DropDownList
        __ctrl5 = Me.__BuildControlddlTechnicians()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    &nbsp;"))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control127 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control127(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl1 = Me.__BuildControl__control128()
        __ctrl.Add(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControl__control126 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control126() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control127(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control135 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control135() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Attributes("class") = "style24"
        __ctrl.ColSpan = 2
        __parser = __ctrl
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                Technicians assigned to this case"))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control134 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control134(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl1 = Me.__BuildControl__control135()
        __ctrl.Add(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControl__control133 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control133() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control134(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''Builds the control tree for control 'txtTechnicianList'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtTechnicianList() As System.Web.UI.WebControls.TextBox

        Dim __ctrl As System.Web.UI.WebControls.TextBox

        __ctrl = New System.Web.UI.WebControls.TextBox()
        Me.txtTechnicianList = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "txtTechnicianList"
        __ctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.Groove
        __ctrl.Height = New System.Web.UI.WebControls.Unit(72, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.TextMode = System.Web.UI.WebControls.TextBoxMode.MultiLine
        __ctrl.Width = New System.Web.UI.WebControls.Unit(335, System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control138 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control138() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "left"
        __ctrl.Attributes("class") = "style26"
        __parser = __ctrl
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                <font face=""Verdana"" size=""2"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl2 As System.Web.UI.WebControls.TextBox
        __ctrl2 = Me.__BuildControltxtTechnicianList()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                </font>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            "))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control139 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control139() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl.Align = "left"
        __ctrl.VAlign = "top"
        __parser = __ctrl
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                <input ID=""Button1"" onclick=""AddTechnician()"" type=""button"" value=""Add +"" />"))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control137 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control137(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl1 = Me.__BuildControl__control138()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl2 = Me.__BuildControl__control139()
        __ctrl.Add(__ctrl2)
    End Sub

    '''<summary>
    '''__BuildControl__control136 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control136() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control137(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control132 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control132(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableRowCollection)

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl1 = Me.__BuildControl__control133()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl2 = Me.__BuildControl__control136()
        __ctrl.Add(__ctrl2)
    End Sub

    '''<summary>
    '''Builds the control tree for control 'tableTechniciansMultiple'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltableTechniciansMultiple() As System.Web.UI.HtmlControls.HtmlTable

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTable

        __ctrl = New System.Web.UI.HtmlControls.HtmlTable()
        Me.tableTechniciansMultiple = __ctrl

        __ctrl.ID = "tableTechniciansMultiple"
        __ctrl.Width = "100%"
        __ctrl.Align = "left"

        Me.__BuildControl__control132(__ctrl.Rows)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control131 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control131() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __parser As System.Web.UI.IParserAccessor

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __parser = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTable
        __ctrl2 = Me.__BuildControltableTechniciansMultiple()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                "))

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control130 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control130(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableCell
        __ctrl1 = Me.__BuildControl__control131()
        __ctrl.Add(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControl__control129 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control129() As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        __ctrl = New System.Web.UI.HtmlControls.HtmlTableRow()

        Me.__BuildControl__control130(__ctrl.Cells)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control125 builds the control tree.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control125(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableRowCollection)

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl1 = Me.__BuildControl__control126()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlTableRow
        __ctrl2 = Me.__BuildControl__control129()
        __ctrl.Add(__ctrl2)
    End Sub

    '''<summary>
    '''Builds the control tree for control 'TableTechnicians'.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTableTechnicians() As System.Web.UI.HtmlControls.HtmlTable

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTable

        __ctrl = New System.Web.UI.HtmlControls.HtmlTable()
        Me.TableTechnicians = __ctrl

        __ctrl.ID = "TableTechnicians"
        __ctrl.Width = "100%"

        Me.__BuildControl__control125(__ctrl.Rows)

        Return __ctrl
    End Function

End Class
End Namespace

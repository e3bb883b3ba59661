Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Partial Public Class loadcase_aspx
        Inherits Global._LoadCase

        Private Shared __initialized As Boolean

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/loadcase.aspx"
            ' The shared fields are filled by the first instance in the AppDomain, and every later
            ' request reuses the same resource and dependency list.
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' An upper bound of 4 gives five slots, indices 0 to 4, one for each path below.
                ' Growing the list means raising this bound first.
                Dim dependencies As String() = New String(4) {}
                dependencies(0) = "~/loadcase.aspx"
                dependencies(1) = "~/loadcase.aspx.vb"
                dependencies(2) = "~/header.ascx"
                dependencies(3) = "~/footer.ascx"
                dependencies(4) = "~/timeout.ascx"
                ' A change to any file in this list marks the page out of date. A user control or
                ' code file added to the markup belongs here too.
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' ScriptTimeout is in seconds and applies only when debug compilation is off, so
            ' 30,000,000 seconds is about 347 days. It is assigned on every instance, outside the
            ' one-time block above.
            Server.ScriptTimeout = 30000000
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As New ScriptManager()
            ' Each builder stores the new control in the page field before returning, so event
            ' handlers can reach it by name.
            ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTimerLoadCase() As System.Web.UI.Timer
            Dim ctrl As New System.Web.UI.Timer()
            TimerLoadCase = ctrl
            ctrl.ID = "TimerLoadCase"
            ' The interval is in milliseconds, so Tick posts back to TimerLoadCase_Tick every 7
            ' seconds. The ASP.NET AJAX Timer needs the ScriptManager built above on the same
            ' page.
            ctrl.Interval = 7000
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            AddHandler ctrl.Tick, AddressOf TimerLoadCase_Tick
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTopHeader() As header
            Dim ctrl As New header()
            TopHeader = ctrl
            ' A user control created with New, rather than through LoadControl, needs this call
            ' before it joins the tree, so it is bound to this page.
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "TopHeader"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbusyCase() As HtmlImage
            Dim ctrl As New HtmlImage()
            busyCase = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "busyCase"
            ctrl.Border = 0
            ctrl.Src = "images/red.gif"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTimeOut2() As timeout
            Dim ctrl As New timeout()
            TimeOut2 = ctrl
            ' Set up against the page for the same reason as the header control.
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "TimeOut2"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanTimeOutCase() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            spanTimeOutCase = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "spanTimeOutCase"
            Dim timeOutControl As timeout
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ' TimeOut2 sits inside this span, so hiding the span also hides the timeout control.
            timeOutControl = __BuildControlTimeOut2()
            parser.AddParsedSubObject(timeOutControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblSubject() As Label
            Dim ctrl As New Label()
            lblSubject = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblSubject"
            ctrl.Visible = True
            Dim parser As IParserAccessor = ctrl
            ' A Label turns a single literal child into its Text, so "Subject" is the starting
            ' caption until code sets Text.
            parser.AddParsedSubObject(New LiteralControl("Subject"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtSubject() As TextBox
            Dim ctrl As New TextBox()
            txtSubject = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtSubject"
            ctrl.Height = New Unit(15.0R, UnitType.Pixel)
            ctrl.Width = New Unit(800.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControloEdit1() As InnovaStudio.WYSIWYGEditor
            Dim ctrl As New InnovaStudio.WYSIWYGEditor()
            oEdit1 = ctrl
            DirectCast(ctrl, Control).TemplateControl = Me
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "oEdit1"
            ctrl.scriptPath = "scripts/"
            ctrl.UseTab = False
            ' The width matches the 800-pixel subject box, so the two line up.
            ctrl.Width = New Unit(800.0R, UnitType.Pixel)
            ctrl.Height = New Unit(120.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblCaseWarning() As Label
            Dim ctrl As New Label()
            lblCaseWarning = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseWarning"
            ctrl.Font.Bold = True
            ctrl.ForeColor = System.Drawing.Color.FromArgb(0, 153, 51)
            ctrl.Text = "Mandatory fields not filled!"
            ' Starts hidden and shows only when code sets Visible to True. Its text is fixed here.
            ctrl.Visible = False
            ctrl.Width = New Unit(800.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanAttachments() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            spanAttachments = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "spanAttachments"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSubmit() As Button
            Dim ctrl As New Button()
            btnSubmit = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnSubmit"
            ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            ctrl.Text = "Save & Exit"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ctrl.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
            ' Clicking this button posts back to btnSubmit_Click.
            AddHandler ctrl.Click, AddressOf btnSubmit_Click
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdRefreshCase() As Button
            Dim ctrl As New Button()
            cmdRefreshCase = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdRefreshCase"
            ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            ctrl.Text = "Refresh case"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ctrl.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdMarkAsComplete() As Button
            Dim ctrl As New Button()
            cmdMarkAsComplete = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdMarkAsComplete"
            ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            ctrl.Text = "Mark As Complete"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ctrl.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdReOpen() As Button
            Dim ctrl As New Button()
            cmdReOpen = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdReOpen"
            ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            ctrl.Text = "Re-Open"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ctrl.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdDelete() As Button
            Dim ctrl As New Button()
            cmdDelete = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "cmdDelete"
            ctrl.Height = New Unit(24.0R, UnitType.Pixel)
            ctrl.Text = "Delete"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ctrl.Font.Size = New FontUnit(New Unit(8.0R, UnitType.Point))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblTechnicianEmail() As Label
            Dim ctrl As New Label()
            lblTechnicianEmail = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblTechnicianEmail"
            ctrl.Font.Bold = True
            ctrl.Text = "[SessionID]"
            ' Hidden labels are not rendered, but their Text still persists in view state, so the
            ' value survives postbacks without showing in the page.
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblCaseEntryID() As Label
            Dim ctrl As New Label()
            lblCaseEntryID = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseEntryID"
            ' Holds a value across postbacks without rendering, like the other hidden labels in
            ' this cell.
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblSelectedCaseNumber() As Label
            Dim ctrl As New Label()
            lblSelectedCaseNumber = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblSelectedCaseNumber"
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblTimeOut() As Label
            Dim ctrl As New Label()
            lblTimeOut = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblTimeOut"
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            cell.ColSpan = 2
            ' Both a style width and a width attribute are set on this cell. Browsers apply the
            ' style value, 780px, over the attribute.
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 780px")
            cell.Width = "290"
            Dim submitButton, refreshButton, completeButton, reOpenButton, deleteButton As Button
            Dim technicianEmailLabel, caseEntryIdLabel, selectedCaseNumberLabel, timeOutLabel As Label
            Dim parser As IParserAccessor = cell
            ' The literal markup comes out of the string resource read in the constructor, taken
            ' by offset and length. Editing the markup without updating both numbers shows the
            ' wrong text.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20935, 269, True))
            submitButton = __BuildControlbtnSubmit()
            parser.AddParsedSubObject(submitButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            refreshButton = __BuildControlcmdRefreshCase()
            parser.AddParsedSubObject(refreshButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            completeButton = __BuildControlcmdMarkAsComplete()
            parser.AddParsedSubObject(completeButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            reOpenButton = __BuildControlcmdReOpen()
            parser.AddParsedSubObject(reOpenButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            deleteButton = __BuildControlcmdDelete()
            parser.AddParsedSubObject(deleteButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21204, 317, True))
            technicianEmailLabel = __BuildControllblTechnicianEmail()
            parser.AddParsedSubObject(technicianEmailLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            caseEntryIdLabel = __BuildControllblCaseEntryID()
            parser.AddParsedSubObject(caseEntryIdLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            selectedCaseNumberLabel = __BuildControllblSelectedCaseNumber()
            parser.AddParsedSubObject(selectedCaseNumberLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            timeOutLabel = __BuildControllblTimeOut()
            parser.AddParsedSubObject(timeOutLabel)
            ' This literal closes a row and table whose opening tags come from the resource markup
            ' earlier in the cell. Opening and closing tags must stay balanced across the
            ' literals, or the page renders broken nesting.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </table>" & vbCrLf & "                                          "))
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As HtmlTableCellCollection)
            ' The single cell built for the button row. Cells added later would follow it in the
            ' same row.
            Dim cell As HtmlTableCell = __BuildControl__control6()
            __ctrl.Add(cell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlTableRow
            Dim row As New HtmlTableRow()
            ' The row exists only to hold the single cell built for the buttons and hidden labels.
            __BuildControl__control5(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDateCreated() As TextBox
            Dim ctrl As New TextBox()
            txtDateCreated = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtDateCreated"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18.0R, UnitType.Pixel)
            ' A ReadOnly TextBox ignores posted values, so browser edits to this field never reach
            ' Text on postback.
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(200.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCreatedBy() As TextBox
            Dim ctrl As New TextBox()
            txtCreatedBy = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtCreatedBy"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18.0R, UnitType.Pixel)
            ' Read-only for the same reason as the created date. Posted changes are dropped.
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(200.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblCaseType() As Label
            Dim ctrl As New Label()
            lblCaseType = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseType"
            ctrl.Font.Bold = True
            ctrl.Font.Overline = False
            ctrl.Font.Size = FontUnit.Large
            Dim parser As IParserAccessor = ctrl
            ' The Label takes "#" as its Text, which shows until a case type is written over it.
            parser.AddParsedSubObject(New LiteralControl("#"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblCaseNumber() As Label
            Dim ctrl As New Label()
            lblCaseNumber = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblCaseNumber"
            ctrl.Font.Bold = True
            ctrl.Font.Overline = False
            ctrl.Font.Size = FontUnit.XXLarge
            Dim parser As IParserAccessor = ctrl
            ' Starts as "#" in the same way. The XXLarge size makes the number the largest text in
            ' the header.
            parser.AddParsedSubObject(New LiteralControl("#"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtLastModified() As TextBox
            Dim ctrl As New TextBox()
            txtLastModified = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtLastModified"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18.0R, UnitType.Pixel)
            ' Read-only like the other date boxes, so the server-set value is kept.
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(200.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspanAttachments2() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            spanAttachments2 = ctrl
            ctrl.ID = "spanAttachments2"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblOrigin() As Label
            Dim ctrl As New Label()
            lblOrigin = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblOrigin"
            ctrl.Text = "Origin"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlddlOrigin() As DropDownList
            Dim ctrl As New DropDownList()
            ddlOrigin = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddlOrigin"
            ctrl.Height = New Unit(22.0R, UnitType.Pixel)
            ctrl.Width = New Unit(205.0R, UnitType.Pixel)
            ' No items are added here, so the list is empty until filled elsewhere in the page
            ' class.
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblClosedDate() As Label
            Dim ctrl As New Label()
            lblClosedDate = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblClosedDate"
            ctrl.Text = "Date Closed"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDateClosed() As TextBox
            Dim ctrl As New TextBox()
            txtDateClosed = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtDateClosed"
            ctrl.BackColor = System.Drawing.Color.FromArgb(255, 255, 204)
            ctrl.BorderStyle = BorderStyle.Groove
            ctrl.Height = New Unit(18.0R, UnitType.Pixel)
            ' Read-only, so the close date can change only from the server side.
            ctrl.ReadOnly = True
            ctrl.Width = New Unit(200.0R, UnitType.Pixel)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            cell.ColSpan = 2
            ' Same paired widths as the buttons cell, so both rows lay out at 780px.
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 780px")
            cell.Width = "290"
            Dim dateCreatedBox, dateClosedBox, createdByBox As TextBox
            Dim caseTypeLabel, caseNumberLabel As Label
            Dim lastModifiedBox As TextBox
            Dim attachmentsSpan As HtmlGenericControl
            Dim originLabel As Label
            Dim originList As DropDownList
            Dim closedDateLabel As Label
            Dim parser As IParserAccessor = cell
            ' The order of these AddParsedSubObject calls is the render order. Resource literals
            ' and controls interleave, so moving one call moves its control into other table
            ' cells.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21521, 455, True))
            dateCreatedBox = __BuildControltxtDateCreated()
            parser.AddParsedSubObject(dateCreatedBox)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21976, 335, True))
            createdByBox = __BuildControltxtCreatedBy()
            parser.AddParsedSubObject(createdByBox)
            ' This closes the current cell and opens a cell spanning three rows, which holds the
            ' case type and case number on their own.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td align=""center"" rowspan=""3"" valign=""top"">" & vbCrLf & "                                                        "))
            caseTypeLabel = __BuildControllblCaseType()
            parser.AddParsedSubObject(caseTypeLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        <br />" & vbCrLf & "                                                        Case Number<br />" & vbCrLf & "                                                        "))
            caseNumberLabel = __BuildControllblCaseNumber()
            parser.AddParsedSubObject(caseNumberLabel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22311, 509, True))
            lastModifiedBox = __BuildControltxtLastModified()
            parser.AddParsedSubObject(lastModifiedBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td align=""right"" >" & vbCrLf & "                                                        "))
            attachmentsSpan = __BuildControlspanAttachments2()
            parser.AddParsedSubObject(attachmentsSpan)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            originLabel = __BuildControllblOrigin()
            parser.AddParsedSubObject(originLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width= ""224px"">" & vbCrLf & "                                                        "))
            originList = __BuildControlddlOrigin()
            parser.AddParsedSubObject(originList)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22820, 571, True))
            closedDateLabel = __BuildControllblClosedDate()
            parser.AddParsedSubObject(closedDateLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td width= ""224px"">" & vbCrLf & "                                                        "))
            dateClosedBox = __BuildControltxtDateClosed()
            parser.AddParsedSubObject(dateClosedBox)
            ' Closes the row and table opened inside the resource markup, as the literal at the
            ' end of the buttons cell does.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </td>" & vbCrLf & "                                                </tr>" & vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As HtmlTableCellCollection)
            Dim cell As HtmlTableCell = __BuildControl__control9()
            __ctrl.Add(cell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlTableRow
            Dim row As New HtmlTableRow()
            ' The row holds the one cell with the dates, creator, case number and origin.
            __BuildControl__control8(row.Cells)
            Return row
        End Function
    End Class
End Namespace

' Loads one helpdesk case into an edit form through a file exchange in the Temp folder, and sends
' edits back the same way. On a first request, Page_Load checks the session and calls RefreshCase,
' which fills the drop-down lists from XML files in Bin; RequestCaseNumber then deletes any stale
' <id>.xml, writes an SCO_CASE_LOAD request through CreateXMLRequest and starts TimerLoadCase.
' Each tick looks for Temp\<id>.xml; once it exists, LoadCaseToForm copies its tags into the
' controls and grids, and Page_Unload deletes the file at the end of that request because the
' timer is then off. The save, close, reopen and delete buttons each call CreateXMLRequest, which
' uses WriteSupportCaseXML to dump the form into a new SupportRequest file. AppSettings flags set
' to "1" decide which labels turn red and which fields cmdMarkAsComplete_Click enforces.
Partial Class _LoadCase
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
    ''' <summary>
    ''' Attachment file names parsed from HiddenField1 by FromString. A new page instance starts
    ''' with it empty; WriteSupportCaseXML fills it, and RemoveFiles deletes the named Temp files
    ''' and then clears it.
    ''' </summary>
    Private dicList As New ArrayList
    ''' <summary>
    ''' Text of the placeholder item put at index 0 of the lists. The code treats SelectedIndex 0 as
    ''' no choice and writes an empty element for it.
    ''' </summary>
    Private Const CHOOSE As String = "--Choose--"
    Private Const CASESOURCE As String = "Webform (Admin)"

    ''' <summary>
    ''' Looks up an SLA by name in Bin\SLAs.xml and presets the priority and due date from its
    ''' priority and responsetime attributes. Nothing changes if the file is missing or no SLA
    ''' matches.
    ''' </summary>
    Protected Sub GetSelectedSLADetails(ByVal strSLA As String)
        Dim strFilePath, strPriority, strResponseTime As String
        Dim myFile As System.IO.FileInfo
        Dim objXMLFile As Xml.XmlDocument
        Dim objXMLNodeList As Xml.XmlNodeList
        Dim objXMLNode As Xml.XmlNode
        Dim i As Integer
        ' This is the same file that fills ddlSLA in RefreshCase.
        strFilePath = Server.MapPath(".") & "\Bin\SLAs.xml"
        myFile = New IO.FileInfo(strFilePath)

        If myFile.Exists Then
            objXMLFile = New Xml.XmlDocument
            ' With no resolver, loading fetches no external DTD or entity that the file may
            ' reference.
            objXMLFile.XmlResolver = Nothing
            objXMLNodeList = Nothing
            objXMLFile.Load(strFilePath)

            If objXMLFile.ChildNodes.Count > 0 Then

                ' Matches SLA elements under any SLAs element whose name attribute equals strSLA;
                ' only the first match is used below.
                objXMLNodeList = objXMLFile.SelectNodes("//SLAs/SLA[@name='" & strSLA & "']")
                If (objXMLNodeList IsNot Nothing AndAlso objXMLNodeList.Count > 0) Then

                    objXMLNode = objXMLNodeList.Item(0)
                    ' Both attributes must exist on the matched element, since their Value is read
                    ' without a check for Nothing.
                    strPriority = objXMLNode.Attributes("priority").Value
                    strResponseTime = objXMLNode.Attributes("responsetime").Value
                    If strPriority <> "" Then
                        ' Selects by item value, so the attribute must equal one of the values in
                        ' ddlPriority.
                        ddlPriority.SelectedValue = strPriority
                    End If
                    If strResponseTime <> "" Then
                        ' A label that ResponseTimeInHours does not know gives 0 and so falls to
                        ' the today branch.
                        i = ResponseTimeInHours(strResponseTime)
                        If i >= 24 Then
                            ' Converts hours to whole days: "1-week" gives 168 / 24 = 7 days
                            ' ahead, and "1-month" gives 720 / 24 = 30. Every day-based label in
                            ' ResponseTimeInHours is a multiple of 24, so storing the quotient
                            ' back in the Integer loses nothing for them.
                            i = i / 24
                            calDueDate.SelectedDate = DateAdd(DateInterval.Day, i, Date.Today)
                        Else
                            ' Anything under a day, such as "20-hrs", is due today; the hours are
                            ' not added to the time of day.
                            calDueDate.SelectedDate = DateTime.Today
                        End If

                    End If
                    objXMLNode = Nothing
                End If
            End If
            objXMLNodeList = Nothing
        End If
        myFile = Nothing
    End Sub
    ''' <summary>
    ''' Maps the fixed response-time labels read from the responsetime attribute to hours. A label
    ''' not listed here reaches the end with no Return, so the function yields the Integer default,
    ''' 0.
    ''' </summary>
    Protected Function ResponseTimeInHours(ByVal strResponseTime As String) As Integer
        Select Case strResponseTime
            Case "1-hr"
                Return 1
            Case "2-hrs"
                Return 2
            Case "3-hrs"
                Return 3
            Case "4-hrs"
                Return 4
            Case "5-hrs"
                Return 5
            Case "6-hrs"
                Return 6
            Case "7-hrs"
                Return 7
            Case "8-hrs"
                Return 8
            Case "9-hrs"
                Return 9
            Case "10-hrs"
                Return 10
            Case "11-hrs"
                Return 11
            Case "12-hrs"
                Return 12
            Case "15-hrs"
                Return 15
            Case "20-hrs"
                Return 20
            ' Day labels count 24 hours per day, so "3-days" is 72.
            Case "1-day"
                Return 24
            Case "2-days"
                Return 48
            Case "3-days"
                Return 72
            Case "4-days"
                Return 96
            Case "5-days"
                Return 120
            Case "6-days"
                Return 144
            ' A week is 168 hours and sits between "6-days" and "8-days"; there is no "7-days"
            ' label.
            Case "1-week"
                Return 168
            Case "8-days"
                Return 192
            Case "9-days"
                Return 216
            Case "10-days"
                Return 240
            Case "11-days"
                Return 264
            Case "12-days"
                Return 288
            Case "13-days"
                Return 312
            Case "2-weeks"
                Return 336
            Case "3-weeks"
                Return 504
            ' A month is fixed at 30 days, which is 720 hours.
            Case "1-month"
                Return 720
        End Select

    End Function
    ''' <summary>
    ''' Only the first GET sets up the form. Postbacks from timer ticks, buttons and list changes
    ''' keep control state and rely on their own handlers.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A missing "MySession" value sends the user to login.aspx before any query value is read.
        If Not IsPostBack Then
            If Session("MySession") Is Nothing Then
                Response.Redirect("login.aspx")
            Else
                RefreshCase()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the page for the case in the query string and restarts the load cycle; the refresh
    ''' button calls it too. The lists must be filled before LoadCaseToForm later selects values in
    ''' them, which is why they are filled here ahead of RequestCaseNumber.
    ''' </summary>
    Protected Sub RefreshCase()
        ' Both id and entryid must be present, and id.xml must resolve inside Temp. For example,
        ' an id of "..\x" fails GetTempFilePath, and the page stops with a plain error text.
        If Request.QueryString("id") <> "" And Request.QueryString("entryid") <> "" AndAlso GetTempFilePath(Request.QueryString("id") & ".xml") <> "" Then
            lblSelectedCaseNumber.Text = Request.QueryString("id")
            lblCaseEntryID.Text = Request.QueryString("entryid")
        Else
            Response.Write("Invalid case request!")
            Return
        End If
        ' The session value is taken as the technician email and is later written as WorkedBy.
        lblTechnicianEmail.Text = CStr(Session("MySession"))
        ' Adds a browser confirm; when the user cancels, onclick returns false, which stops the
        ' delete postback.
        cmdDelete.Attributes.Add("onclick", "if(confirm('Are you sure you want to delete this case from Team Helpdesk folder?')){}else{return false}")

        ' lblTimeOut is the poll counter, in milliseconds, that TimerLoadCase_Tick adds to; it
        ' restarts at zero for each load.
        lblTimeOut.Text = "0"
        spanTimeOutCase.Visible = False

        ' Each list is rebuilt from its Bin file with the placeholder first. A missing file leaves
        ' that list with no items at all, which several checks treat differently from a list
        ' holding only the placeholder.
        fillDropDownFields(ddlProblemCategory, "ProblemCategories.xml")
        fillDropDownFields(ddlCallerEmail, "CallerEmails.xml")
        fillDropDownFields(ddlCallerDepartment, "CallerDepartments.xml")
        fillDropDownFields(ddlTechnicians, "Technicians.xml")
        fillDropDownFields(ddlMyField4, "MyField4List.xml")
        fillDropDownFields(ddlMyField5, "MyField5List.xml")
        fillDropDownFields(ddlMyField6, "MyField6List.xml")
        fillDropDownFields(ddlStatus, "ProblemStatuses.xml")
        ' ddlSLA items come from the same SLAs.xml that GetSelectedSLADetails searches.
        fillDropDownFields(ddlSLA, "SLAs.xml")
        fillDropDownFields(ddlOrigin, "Origins.xml")
        ' The SLA block and the due-date-from-SLA box show only when SLAs.xml produced items.
        If ddlSLA.Items.Count > 0 Then
            tableSLA.Visible = True
            chkSetDueDateSLA.Checked = True
        Else
            tableSLA.Visible = False
            chkSetDueDateSLA.Checked = False
        End If
        ' A default due date; LoadCaseToForm replaces it with the case's DueDate.
        calDueDate.SelectedDate = Date.Today
        setMyFieldsCaption()
        setMandatoryFieldsConfiguration()
        ' Starts in existing-caller mode, where the email is chosen from ddlCallerEmail rather
        ' than typed.
        ShowCallerFields(False)
        ddlPriority.SelectedIndex = 0
        TableCase.Visible = False
        ' Passes the label that was just set from the query id, so the request, the poll and
        ' Page_Unload all use the same case number.
        RequestCaseNumber(lblSelectedCaseNumber.Text)

    End Sub
    ''' <summary>
    ''' Applies AppSettings flags: a value of exactly "1" turns the matching label red, and any
    ''' other value, including a missing key, leaves the label's colour as it is. The same keys are
    ''' checked again in cmdMarkAsComplete_Click, so a new mandatory field needs changes in both
    ''' places.
    ''' </summary>
    Protected Sub setMandatoryFieldsConfiguration()
        Dim strValue As String
        Dim blnMandatory As Boolean

        ' The same flag chooses between the multi-technician text list and the single drop-down in
        ' WriteSupportCaseXML, cmdMarkAsComplete_Click and LoadCaseToForm.
        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("AllowMultipleTechnicians")
        If strValue = "1" Then
            tableTechniciansMultiple.Visible = True
        Else
            tableTechniciansMultiple.Visible = False
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField1Mandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblMyField1.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField2Mandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblMyField2.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField3Mandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblMyField3.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField4Mandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblMyField4.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField5Mandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblMyField5.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField6Mandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblMyField6.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField7Mandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblMyField7.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField8Mandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblMyField8.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField9Mandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblMyField9.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField10Mandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblMyField10.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("TimeSpentMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblTotalTime.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("OriginMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblOrigin.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("ProblemCategoryMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblProblemCategory.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("ProblemTypeMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblProblemType.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("ServiceLevelMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblSLA.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("DueDateMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblDueDate.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("StatusMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblStatus.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerEmailMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            ' Both email labels are marked because ShowCallerFields shows only one of them at a
            ' time.
            lblCallerEmailExisting.ForeColor = Drawing.Color.Red
            lblCallerEmailNew.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerNameMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblName.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerPhoneMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblPhone.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerMobileMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblMobile.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerCompanyMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblCompany.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerDepartmentMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblDepartment.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerAddressMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblAddress.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("TechniciansMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblTechnicians.ForeColor = Drawing.Color.Red
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("NotesMandatory")
        If strValue = "1" Then blnMandatory = True Else blnMandatory = False
        If blnMandatory Then
            lblNotes.ForeColor = Drawing.Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Returns the file's last write time as a string for the loaded message, converted implicitly
    ''' in the current culture's format. A missing file gives an empty string.
    ''' </summary>
    Protected Function GetDateStampOfFile(ByVal strFilePath As String) As String
        Dim myFile As System.IO.FileInfo
        myFile = New IO.FileInfo(strFilePath)
        If myFile.Exists Then
            Return myFile.LastWriteTime
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Shows a red status line prefixed "ATTENTION : ". A non-empty message shows the label, and
    ''' also the busy indicator when blnShowBusyIcon is True. An empty message hides both, which
    ''' callers use to clear the previous state.
    ''' </summary>
    Private Sub ProgressCase(ByVal strMessage As String, Optional ByVal blnShowBusyIcon As Boolean = True)
        lblCaseWarning.ForeColor = Drawing.Color.Red
        If strMessage <> "" Then
            lblCaseWarning.Text = "ATTENTION : " & strMessage
            lblCaseWarning.Visible = True
            If blnShowBusyIcon Then
                busyCase.Visible = True
            Else
                busyCase.Visible = False
            End If

        Else
            ' The text is still set, so the hidden label holds the bare prefix.
            lblCaseWarning.Text = "ATTENTION : " & strMessage
            lblCaseWarning.Visible = False
            busyCase.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Maps a file name to a full path inside the Temp folder and returns "" when the path would
    ''' land elsewhere or when resolving it throws. GetFullPath collapses ".." parts first, so
    ''' "12.xml" yields ...\Temp\12.xml, while "..\Bin\x.xml" resolves outside Temp and gives "". An
    ''' empty name returns the Temp folder path itself.
    ''' </summary>
    Private Function GetTempFilePath(ByVal strFileName As String) As String
        Try
            Dim strBase As String = IO.Path.GetFullPath(Server.MapPath(".") & "\Temp\")
            Dim strPath As String = IO.Path.GetFullPath(strBase & strFileName)
            ' The base ends in a separator, so a sibling folder whose name merely begins with Temp
            ' fails this prefix test. Case is ignored, as Windows paths are case-insensitive.
            If strPath.StartsWith(strBase, StringComparison.OrdinalIgnoreCase) Then
                Return strPath
            End If
        Catch ex As Exception
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Deletes the file if it exists and ignores any error, including one from an empty path, so a
    ''' failed delete never stops the caller.
    ''' </summary>
    Private Sub DeleteMyCasesXML(ByVal strListXMLFile As String)
        Try

            Dim myFile As New System.IO.FileInfo(strListXMLFile)
            If myFile.Exists Then myFile.Delete()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Finds a numeric ticket number in a bracketed tag within an e-mail subject. "Re: [CASE-42]
    ''' printer" splits on "[" into "Re: " and "CASE-42] printer"; the second part has "]" at
    ''' position 8, so "CASE-42]" goes to GetID, which returns "42". That value is numeric, so it
    ''' becomes the result. With no numeric tag the result stays Nothing, and On Error Resume Next
    ''' hides any runtime error.
    ''' </summary>
    Protected Function fncTicketIDOfMessage(ByVal strSubject As String) As String

50:
        On Error Resume Next
60:
        Dim strArray, v
        Dim strPrefix As String
        Dim strPrefixCodeID As String
        Dim lngTemp As Integer
        Dim strTempID As String

        If strSubject <> "" Then
70:
            strArray = Split(strSubject, "[")
80:
            ' A subject without "[" splits into one element (UBound 0) and is skipped.
            If UBound(strArray) > 0 Then
90:
                For Each v In strArray
100:
                    lngTemp = InStr(v, "]")
110:
                    ' Segments with no "]" are ignored. The first segment, before any "[", is
                    ' examined as well.
                    If lngTemp > 0 Then
120:
                        strPrefix = Left(v, lngTemp)
130:
                        strTempID = GetID(strPrefix)
140:
                        If IsNumeric(strTempID) Then
150:
                            ' Assigning to the function name sets the result, and Exit For keeps
                            ' it, so the first numeric tag wins and later tags are not examined.
                            fncTicketIDOfMessage = strTempID
160:
                            Exit For
170:
                        End If
180:
                    End If
190:
                Next v
200:
            End If
210:
        End If
220:
        Err.Clear()
    End Function
    ''' <summary>
    ''' Strips the brackets and returns the part after the first "-". "[CASE-42]" becomes "CASE-42",
    ''' where the dash is at position 5, so Right takes 7 - 5 = 2 characters, giving "42". Without a
    ''' dash the whole text is returned; with several dashes, everything after the first one is
    ''' returned, so "A-B-7" gives "B-7".
    ''' </summary>
    Public Function GetID(ByVal strPrefixCodeID As String) As String
        Dim lngTemp As Integer
        Dim strTemp As String
        strTemp = Replace(strPrefixCodeID, "[", "")
        strTemp = Replace(strTemp, "]", "")
        lngTemp = InStr(strTemp, "-")
        If lngTemp > 0 Then
            GetID = Right(strTemp, Len(strTemp) - lngTemp)
        Else
            GetID = strTemp
        End If
        Err.Clear()
    End Function
    ''' <summary>
    ''' Poll handler for the case file. When Temp\&lt;case&gt;.xml exists, it stops the timer and
    ''' loads the form. Otherwise it adds the timer's Interval, which is in milliseconds, to
    ''' lblTimeOut and keeps polling until the total passes 120000, that is two minutes.
    ''' </summary>
    Protected Sub TimerLoadCase_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerLoadCase.Tick
        Dim strDestinationPath, strCaseNumber As String
        Dim myFile As System.IO.FileInfo
        If lblSelectedCaseNumber.Text <> "" Then
            Try
                strCaseNumber = lblSelectedCaseNumber.Text
                strDestinationPath = GetTempFilePath(strCaseNumber & ".xml")
                myFile = New System.IO.FileInfo(strDestinationPath)
                If myFile.Exists Then
                    ' Disabling the timer first also means that this request's Page_Unload deletes
                    ' the case file, so loading must finish within this tick.
                    TimerLoadCase.Enabled = False
                    ' Clears the waiting message before the loaded message replaces it.
                    ProgressCase("")

                    ProgressCase("Case " & strCaseNumber & " loaded from Team Helpdesk folder <b>(" & GetDateStampOfFile(strDestinationPath) & "</b>)", False)
                    LoadCaseToForm(strDestinationPath)
                Else

                    ' With a 5000 ms interval, for example, the counter reads 0, 5000 and so on up
                    ' to 120000 across 25 misses; the 26th miss sees 125000 and gives up.
                    If CLng(lblTimeOut.Text) <= 120000 Then
                        ProgressCase("Please wait.. Still trying to get case " & strCaseNumber & "......")
                        ' The counter lives in a label, so its text persists between ticks through
                        ' view state.
                        lblTimeOut.Text = CStr(CInt(lblTimeOut.Text) + TimerLoadCase.Interval)
                        spanTimeOutCase.Visible = False
                        TimerLoadCase.Enabled = True
                    Else
                        ProgressCase("")
                        ' Shows the time-out notice and resets the counter, so a later refresh
                        ' starts counting from zero.
                        spanTimeOutCase.Visible = True
                        lblTimeOut.Text = "0"

                        TimerLoadCase.Enabled = False

                    End If
                End If
            Catch ex As Exception
                ' Any failure, such as a malformed case file in LoadCaseToForm, stops polling
                ' without a message.
                TimerLoadCase.Enabled = False
            End Try
        Else
            ' An empty case label means the page was never set up, so the user is sent to log in.
            Response.Redirect("login.aspx")
        End If
    End Sub
    ''' <summary>
    ''' Starts a load: it clears any old case file, hides the case table, writes an SCO_CASE_LOAD
    ''' request carrying the entry ID, and enables the timer. The deletion has to come before the
    ''' request is written, so that the poll cannot pick up stale data.
    ''' </summary>
    Protected Sub RequestCaseNumber(ByVal strCaseNumber As String)
        Dim strPOP3Address, strPOP3Password As String
        Dim strDestinationPath As String
        If strCaseNumber <> "" Then
            Try
                strPOP3Address = lblTechnicianEmail.Text
                strDestinationPath = GetTempFilePath(strCaseNumber & ".xml")

                ProgressCase("Please wait.. getting case " & strCaseNumber)
                ' Removes a file left from an earlier load; without this, the first tick could
                ' load old data before the new file arrives.
                DeleteMyCasesXML(strDestinationPath)
                ResetForm()
                ' The request carries the entry ID as Parameter1 and an empty Parameter2; a load
                ' includes no form data.
                CreateXMLRequest(False, "SCO_CASE_LOAD", lblCaseEntryID.Text, "")
                TimerLoadCase.Enabled = True
            Catch ex As Exception
                ' Errors are written into the response body rather than into the status label.
                Response.Write("Send failure: " & ex.ToString)
            End Try

        Else
            Response.Redirect("login.aspx")
        End If


    End Sub


    ''' <summary>
    ''' Refills the problem types for the chosen category. If the placeholder is chosen,
    ''' "--Choose--" is passed as the category, which leaves only the placeholder unless some row's
    ''' category has that exact text.
    ''' </summary>
    Protected Sub ddlProblemCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlProblemCategory.SelectedIndexChanged
        ddlProblemCategory.Enabled = True
        fillProblemType(ddlProblemCategory.SelectedItem.Text)
    End Sub

    ''' <summary>
    ''' Index 0 means an existing caller picked from ddlCallerEmail; any other index means a new
    ''' caller typed into txtCallerEmail. The caller fields are cleared on each switch.
    ''' </summary>
    Protected Sub ddlCaller_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlCaller.SelectedIndexChanged
        ResetCallerFields()
        If ddlCaller.SelectedIndex = 0 Then
            ShowCallerFields(False)
        Else
            ShowCallerFields(True)
        End If
    End Sub
    ''' <summary>
    ''' Empties the caller inputs and moves both caller lists back to index 0, the placeholder.
    ''' </summary>
    Protected Sub ResetCallerFields()
        ddlCallerEmail.SelectedIndex = 0
        txtCallerEmail.Text = ""
        txtCallerName.Text = ""
        txtCallerAddress.Text = ""
        txtCallerCompany.Text = ""
        txtCallerMobile.Text = ""
        txtCallerPhone.Text = ""
        ddlCallerDepartment.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Fills the caller inputs from the first row in Bin\CallerDetails.xml whose column 6 equals
    ''' the email. Columns 0 to 5 are read as name, address, phone, mobile, company and department,
    ''' in that order. If there is no match or no file, the inputs are left unchanged.
    ''' </summary>
    Private Sub GetCallerDetail(ByVal strCallerEmail As String)
        Dim myXML As System.Data.DataSet
        Dim myFile As System.IO.FileInfo
        Dim i As Integer = 0
        Dim strFilePath As String = Server.MapPath(".") & "\Bin\CallerDetails.xml"
        myXML = New System.Data.DataSet
        myFile = New System.IO.FileInfo(strFilePath)
        If myFile.Exists Then
            myXML.ReadXml(strFilePath)
            For i = 0 To myXML.Tables(0).Rows.Count - 1
                If myXML.Tables(0).Rows(i).Item(6) = strCallerEmail Then
                    txtCallerName.Text = CStr(myXML.Tables(0).Rows(i).Item(0))
                    txtCallerAddress.Text = CStr(myXML.Tables(0).Rows(i).Item(1))
                    txtCallerPhone.Text = CStr(myXML.Tables(0).Rows(i).Item(2))
                    txtCallerMobile.Text = CStr(myXML.Tables(0).Rows(i).Item(3))
                    txtCallerCompany.Text = CStr(myXML.Tables(0).Rows(i).Item(4))
                    ' The department goes through SetSafeValue, so an unknown name falls back to
                    ' the placeholder.
                    SetSafeValue(ddlCallerDepartment, CStr(myXML.Tables(0).Rows(i).Item(5)))
                    Exit For
                End If
            Next
        End If
        myFile = Nothing
    End Sub
    ''' <summary>
    ''' blnNew True shows the typed-email box and hides the list; False does the reverse. The two
    ''' email labels follow, so only one caption shows.
    ''' </summary>
    Protected Sub ShowCallerFields(ByVal blnNew As Boolean)
        ddlCallerEmail.Visible = Not blnNew
        lblCallerEmailExisting.Visible = Not blnNew
        lblCallerEmailNew.Visible = blnNew
        txtCallerEmail.Visible = blnNew
    End Sub
    ''' <summary>
    ''' This only fills from CallerDetails.xml and does not clear first, so fields from a previous
    ''' caller stay when the new email has no row.
    ''' </summary>
    Protected Sub ddlCallerEmail_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlCallerEmail.SelectedIndexChanged
        GetCallerDetail(ddlCallerEmail.SelectedItem.Text)
    End Sub
    ''' <summary>
    ''' Rebuilds ddlProblemType from Bin\ProblemTypes.xml, keeping rows whose column 1 equals
    ''' strCategory and showing their column 0. The list starts with the placeholder even when the
    ''' file is missing.
    ''' </summary>
    Private Sub fillProblemType(ByVal strCategory As String)
        Dim myXML As System.Data.DataSet
        Dim myFile As System.IO.FileInfo
        Dim i As Integer = 0
        Dim strFilePath As String = Server.MapPath(".") & "\Bin\ProblemTypes.xml"
        Dim item As System.Web.UI.WebControls.ListItem
        ' Cleared on each call, so types from another category never linger.
        ddlProblemType.Items.Clear()
        item = New System.Web.UI.WebControls.ListItem()
        item.Text = CHOOSE
        ddlProblemType.Items.Add(item)


        myXML = New System.Data.DataSet
        myFile = New System.IO.FileInfo(strFilePath)

        If myFile.Exists Then
            myXML.ReadXml(strFilePath)
            For i = 0 To myXML.Tables(0).Rows.Count - 1
                If myXML.Tables(0).Rows(i).Item(1) = strCategory Then
                    item = New System.Web.UI.WebControls.ListItem()
                    item.Text = CStr(myXML.Tables(0).Rows(i).Item(0))
                    ddlProblemType.Items.Add(item)
                End If
            Next
            ' The enable flag follows the total row count of the file, not the matched rows, so
            ' the list stays enabled with only the placeholder when the category has no types.
            ' When the file is missing, Enabled is left as it was.
            If myXML.Tables(0).Rows.Count > 0 Then
                ddlProblemType.Enabled = True
            Else
                ddlProblemType.Enabled = False
            End If
        End If
        myFile = Nothing
    End Sub
    ''' <summary>
    ''' Clears ddl and, when the Bin file exists, adds the placeholder followed by column 0 of each
    ''' row in the first table. Items get only Text, so each value equals its text. A missing file
    ''' leaves ddl empty, with SelectedIndex -1 rather than 0, so the Items.Count &gt; 1 checks in
    ''' cmdMarkAsComplete_Click let it pass.
    ''' </summary>
    Private Sub fillDropDownFields(ByRef ddl As System.Web.UI.WebControls.DropDownList, ByVal strXMLName As String)
        Dim myXML As System.Data.DataSet
        Dim myFile As System.IO.FileInfo
        Dim i As Integer = 0
        Dim strFilePath As String = Server.MapPath(".") & "\Bin\" & strXMLName
        Dim item As System.Web.UI.WebControls.ListItem
        ddl.Items.Clear()

        myXML = New System.Data.DataSet
        myFile = New System.IO.FileInfo(strFilePath)

        If myFile.Exists Then
            myXML.ReadXml(strFilePath)
            ' The placeholder is added only when the file exists, so index 0 is either the
            ' placeholder or nothing.
            item = New System.Web.UI.WebControls.ListItem()
            item.Text = CHOOSE
            ddl.Items.Add(item)
            For i = 0 To myXML.Tables(0).Rows.Count - 1

                item = New System.Web.UI.WebControls.ListItem()
                item.Text = CStr(myXML.Tables(0).Rows(i).Item(0))
                ddl.Items.Add(item)

            Next

        End If
    End Sub
    ''' <summary>
    ''' Writes a SupportRequest file into Temp for the operation keyword and up to two parameters.
    ''' With blnLoadUpdate True, the whole form is appended through WriteSupportCaseXML. The
    ''' processing instruction is appended first, so it precedes the root element in the saved file.
    ''' </summary>
    Protected Sub CreateXMLRequest(ByVal blnLoadUpdate As Boolean, ByVal strOperationKeyword As String, ByVal strValue1 As String, Optional ByVal strvalue2 As String = "")
        Dim objXMLDoc As Xml.XmlDocument
        Dim objParent As Xml.XmlElement
        Dim objChild As Xml.XmlNode
        Dim objNode As Xml.XmlNode
        objXMLDoc = New Xml.XmlDocument()
        objNode = objXMLDoc.CreateProcessingInstruction("xml", "version=""1.0""")
        objXMLDoc.AppendChild(objNode)
        objParent = objXMLDoc.CreateElement("SupportRequest")
        With objParent
            objChild = .AppendChild(objXMLDoc.CreateElement("Operation"))
            objChild.InnerText = strOperationKeyword

            objChild = .AppendChild(objXMLDoc.CreateElement("Parameter1"))
            objChild.InnerText = strValue1

            objChild = .AppendChild(objXMLDoc.CreateElement("Parameter2"))
            objChild.InnerText = strvalue2
        End With

        ' The form elements land after Parameter2, inside SupportRequest.
        If blnLoadUpdate Then

            WriteSupportCaseXML(objXMLDoc, objParent)
        End If
        objXMLDoc.AppendChild(objParent)
        ' The name embeds Now as formatted by the current culture, with "/", ":" and spaces turned
        ' into dots.
        objXMLDoc.Save(Server.MapPath(".") & "\Temp\" & "SupportRequest_" & Replace(Replace(Replace(Now, "/", "."), ":", "."), " ", ".") & ".xml")
        objXMLDoc = Nothing
        objParent = Nothing
        objChild = Nothing
        objNode = Nothing

    End Sub

    ''' <summary>
    ''' Appends the case fields under objParent in a fixed element order. Drop-downs left on the
    ''' placeholder (index 0) give an empty element rather than "--Choose--". The tag names differ
    ''' from those LoadCaseToForm reads: MyFieldN is written but CustomFieldN is read, Priority is
    ''' written but Importance is read, and NewNote is written but Notes is read.
    ''' </summary>
    Public Sub WriteSupportCaseXML(ByRef objXMLDoc As Xml.XmlDocument, ByRef objParent As Xml.XmlElement)
        Dim objChild As Xml.XmlNode
        Dim strCallerEmail As String
        Dim strFilePath As String
        Dim strAttachmentList, strAttachment As String
        Dim myFile As System.IO.FileInfo
        Dim lngCounter As Integer
        Dim blnMandatory As Boolean, strValue As String

        With objParent
            objChild = .AppendChild(objXMLDoc.CreateElement("Subject"))
            objChild.InnerText = txtSubject.Text

            objChild = .AppendChild(objXMLDoc.CreateElement("Origin"))
            If ddlOrigin.SelectedIndex > 0 Then
                objChild.InnerText = ddlOrigin.SelectedItem.Text
            End If

            objChild = .AppendChild(objXMLDoc.CreateElement("WorkedBy"))
            objChild.InnerText = lblTechnicianEmail.Text

            objChild = .AppendChild(objXMLDoc.CreateElement("DateAction"))
            ' FormatDateTime with no format uses the current culture's general date.
            objChild.InnerText = FormatDateTime(Now)

            objChild = .AppendChild(objXMLDoc.CreateElement("EntryID"))
            objChild.InnerText = lblCaseEntryID.Text

            objChild = .AppendChild(objXMLDoc.CreateElement("CallerName"))
            objChild.InnerText = txtCallerName.Text

            ' Mirrors ddlCaller: index 0 takes the list's selected text, which is the placeholder
            ' text if nothing was chosen; any other index takes the typed address.
            If ddlCaller.SelectedIndex = 0 Then
                strCallerEmail = ddlCallerEmail.SelectedItem.Text
            Else
                strCallerEmail = txtCallerEmail.Text
            End If
            objChild = .AppendChild(objXMLDoc.CreateElement("CallerEmail"))
            objChild.InnerText = strCallerEmail
            objChild = .AppendChild(objXMLDoc.CreateElement("CallerAddress"))
            objChild.InnerText = txtCallerAddress.Text

            objChild = .AppendChild(objXMLDoc.CreateElement("CallerMobile"))
            objChild.InnerText = txtCallerMobile.Text

            objChild = .AppendChild(objXMLDoc.CreateElement("CallerCompany"))
            objChild.InnerText = txtCallerCompany.Text

            objChild = .AppendChild(objXMLDoc.CreateElement("CallerPhone"))
            objChild.InnerText = txtCallerPhone.Text

            objChild = .AppendChild(objXMLDoc.CreateElement("CallerDepartment"))
            If ddlCallerDepartment.SelectedIndex > 0 Then
                objChild.InnerText = ddlCallerDepartment.SelectedItem.Text
            End If

            objChild = .AppendChild(objXMLDoc.CreateElement("Technicians"))
            strValue = System.Configuration.ConfigurationManager.AppSettings.Item("AllowMultipleTechnicians")
            ' In multi-technician mode, the newline-separated list becomes one "/"-joined string;
            ' LoadCaseToForm splits it on "/" the same way.
            If strValue = "1" Then
                objChild.InnerText = Replace(txtTechnicianList.Text, vbCrLf, "/")
            Else
                If ddlTechnicians.SelectedIndex > 0 Then
                    objChild.InnerText = ddlTechnicians.SelectedItem.Text
                End If
            End If

            objChild = .AppendChild(objXMLDoc.CreateElement("DueDate"))
            ' Written in DateToString's tab-separated form, which StringToDate reads back.
            objChild.InnerText = DateToString(calDueDate.SelectedDate)

            objChild = .AppendChild(objXMLDoc.CreateElement("SLA"))
            If ddlSLA.SelectedIndex > 0 Then
                objChild.InnerText = ddlSLA.SelectedItem.Text
            End If

            objChild = .AppendChild(objXMLDoc.CreateElement("DueDateSLA"))
            ' The Boolean is written as "True" or "False".
            objChild.InnerText = CStr(chkSetDueDateSLA.Checked)

            objChild = .AppendChild(objXMLDoc.CreateElement("MyField1"))
            objChild.InnerText = txtMyField1.Text
            objChild = .AppendChild(objXMLDoc.CreateElement("MyField2"))
            objChild.InnerText = txtMyField2.Text
            objChild = .AppendChild(objXMLDoc.CreateElement("MyField3"))
            objChild.InnerText = txtMyField3.Text
            objChild = .AppendChild(objXMLDoc.CreateElement("MyField4"))
            If ddlMyField4.SelectedIndex > 0 Then
                objChild.InnerText = ddlMyField4.SelectedItem.Text
            End If
            objChild = .AppendChild(objXMLDoc.CreateElement("MyField5"))
            If ddlMyField5.SelectedIndex > 0 Then
                objChild.InnerText = ddlMyField5.SelectedItem.Text
            End If
            objChild = .AppendChild(objXMLDoc.CreateElement("MyField6"))
            If ddlMyField6.SelectedIndex > 0 Then
                objChild.InnerText = ddlMyField6.SelectedItem.Text
            End If
            objChild = .AppendChild(objXMLDoc.CreateElement("MyField7"))
            objChild.InnerText = txtMyField7.Text
            objChild = .AppendChild(objXMLDoc.CreateElement("MyField8"))
            objChild.InnerText = txtMyField8.Text
            objChild = .AppendChild(objXMLDoc.CreateElement("MyField9"))
            objChild.InnerText = txtMyField9.Text
            objChild = .AppendChild(objXMLDoc.CreateElement("MyField10"))
            objChild.InnerText = txtMyField10.Text
            objChild = .AppendChild(objXMLDoc.CreateElement("TimeSpent"))
            objChild.InnerText = txtAddTimeSpent.Text

            objChild = .AppendChild(objXMLDoc.CreateElement("ProblemCategory"))
            If ddlProblemCategory.SelectedIndex > 0 Then
                objChild.InnerText = ddlProblemCategory.SelectedItem.Text
            End If

            objChild = .AppendChild(objXMLDoc.CreateElement("ProblemType"))
            If ddlProblemType.SelectedIndex > 0 Then
                objChild.InnerText = ddlProblemType.SelectedItem.Text
            End If

            objChild = .AppendChild(objXMLDoc.CreateElement("Status"))
            If ddlStatus.SelectedIndex > 0 Then
                objChild.InnerText = ddlStatus.SelectedItem.Text
            End If

            objChild = .AppendChild(objXMLDoc.CreateElement("Priority"))
            ' The selected index is written, not the item text, so reordering the ddlPriority
            ' items changes its meaning. LoadCaseToForm likewise sets SelectedIndex from
            ' Importance.
            If ddlPriority.SelectedIndex >= 0 Then
                objChild.InnerText = CStr(ddlPriority.SelectedIndex)
            End If


            objChild = .AppendChild(objXMLDoc.CreateElement("NewNote"))
            objChild.InnerText = txtNoteAdd.Text

            objChild = .AppendChild(objXMLDoc.CreateElement("Description"))
            objChild.InnerText = oEdit1.Text

            objChild = .AppendChild(objXMLDoc.CreateElement("Attachments"))
            strAttachmentList = ""
            ' Reads the CRLF-separated names kept in HiddenField1 into dicList.
            FromString(HiddenField1.Value)

            If dicList.Count > 0 Then
                For lngCounter = 0 To dicList.Count - 1
                    ' A name is listed only if it resolves inside Temp and the file exists there.
                    ' For names "a.txt" and "b.txt" that both exist, the element becomes
                    ' "a.txt/b.txt".
                    strFilePath = GetTempFilePath(CStr(dicList.Item(lngCounter)))
                    If strFilePath = "" Then Continue For
                    myFile = New IO.FileInfo(strFilePath)
                    If myFile.Exists Then
                        If strAttachmentList = "" Then
                            strAttachmentList = dicList.Item(lngCounter)
                        Else
                            strAttachmentList = strAttachmentList & "/" & dicList.Item(lngCounter)
                        End If
                    End If
                    myFile = Nothing
                Next
                ' With no names in dicList, the element stays empty.
                objChild.InnerText = strAttachmentList
            End If


        End With

        objChild = Nothing
    End Sub

    ''' <summary>
    ''' Saves the form as an SCO_CASE_SAVE request without validation and then hides the editor. The
    ''' message uses lblCaseNumber, which LoadCaseToForm set.
    ''' </summary>
    Public Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        Dim msg As String
        msg = "Case " & lblCaseNumber.Text & " submitted to Team Helpdesk folder in Outlook successfully!"
        CreateXMLRequest(True, "SCO_CASE_SAVE", lblCaseEntryID.Text)
        ProgressCase(msg, False)
        HideAll()
    End Sub

    ''' <summary>
    ''' Validates in a fixed order, stops at the first failure with a message, and otherwise sends
    ''' SCO_CASE_CLOSE. Subject and description are always required; the other fields follow the
    ''' AppSettings flags that setMandatoryFieldsConfiguration uses to colour the labels.
    ''' </summary>
    Protected Sub cmdMarkAsComplete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdMarkAsComplete.Click
        Dim strMessage, strEmail, strValue As String
        If Trim(txtSubject.Text) = "" Then
            ProgressCase("Subject is required!", False)
            Return
        End If
        If Trim(oEdit1.Text) = "" Then
            ProgressCase("Description field is required!", False)
            Return
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerEmailMandatory")
        If strValue = "1" Then
            If ddlCaller.SelectedIndex = 0 Then
                strEmail = ddlCallerEmail.SelectedItem.Text
            Else
                strEmail = txtCallerEmail.Text
            End If
            ' Any text containing "@" passes, so "a@" is accepted and "abc" is rejected.
            If strEmail = "" Or InStr(strEmail, "@") = 0 Then
                ProgressCase("Caller email can't be empty and should contatin @", False)
                Return
            End If
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerNameMandatory")
        If strValue = "1" Then
            If Trim(txtCallerName.Text) = "" Then
                ProgressCase("Caller name can't be empty!", False)
                Return
            End If
        End If


        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerPhoneMandatory")
        If strValue = "1" Then
            If Trim(txtCallerPhone.Text) = "" Then
                ProgressCase("Caller Phone can't be empty!", False)
                Return
            End If
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerMobileMandatory")
        If strValue = "1" Then
            If Trim(txtCallerMobile.Text) = "" Then
                ProgressCase("Caller Mobile can't be empty!", False)
                Return
            End If
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerCompanyMandatory")
        If strValue = "1" Then
            If Trim(txtCallerCompany.Text) = "" Then
                ProgressCase("Caller Company can't be empty!", False)
                Return
            End If

        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerDepartmentMandatory")
        If strValue = "1" Then
            ' A list that holds more than the placeholder must not be left on it. An empty list
            ' (missing file), or one holding only the placeholder, passes.
            If ddlCallerDepartment.SelectedIndex = 0 And ddlCallerDepartment.Items.Count > 1 Then
                ProgressCase("Caller Department can't be empty!", False)
                Return
            End If
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("CallerAddressMandatory")
        If strValue = "1" Then
            If Trim(txtCallerAddress.Text) = "" Then
                ProgressCase("Caller Address can't be empty!", False)
                Return
            End If
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("ProblemCategoryMandatory")
        If strValue = "1" Then
            ' Text is the selected value, so it is the index test that catches the placeholder.
            If ddlProblemCategory.Text = "" Or ddlProblemCategory.SelectedIndex = 0 Then
                ProgressCase("Problem category can't be empty!", False)
                Return
            End If
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("ProblemTypeMandatory")
        If strValue = "1" Then
            If ddlProblemType.Text = "" Or ddlProblemType.SelectedIndex = 0 Then
                ProgressCase("Problem type can't be empty!", False)
                Return
            End If

        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("OriginMandatory")
        If strValue = "1" Then
            If Trim(ddlOrigin.Text) = "" Then
                ProgressCase("Origin can't be empty!", False)
                Return
            End If

        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("ServiceLevelMandatory")
        If strValue = "1" Then
            If ddlSLA.Text = "" Or ddlSLA.SelectedIndex = 0 Then
                ProgressCase("Service level can't be empty!", False)
                Return
            End If
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("TechniciansMandatory")
        If strValue = "1" Then
            strValue = System.Configuration.ConfigurationManager.AppSettings.Item("AllowMultipleTechnicians")
            If strValue = "1" Then
                If Trim(txtTechnicianList.Text) = "" Then
                    ProgressCase("At least one technician should be assigned to the case!", False)
                    Return
                End If
            Else

                ' Same rule as for the department: it blocks only when there are real technicians
                ' to choose from.
                If ddlTechnicians.SelectedIndex = 0 And ddlTechnicians.Items.Count > 1 Then
                    ProgressCase("Please assign a technician to the case before marking it as complete!", False)
                    Return
                End If
            End If

        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("TimeSpentMandatory")
        ' Enforced only while no time has been recorded yet, that is while lblTotalTimeSpent is
        ' "0" or empty. The added time must then be numeric: "2" passes and "abc" fails.
        If (lblTotalTimeSpent.Text = "0" Or lblTotalTimeSpent.Text = "") And strValue = "1" Then
            If txtAddTimeSpent.Text = "" Or Not IsNumeric(txtAddTimeSpent.Text) Then
                ProgressCase("Time Spent field is mandatory!", False)
                Return
            End If
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("DueDateMandatory")
        If strValue = "1" Then
            If Trim(calDueDate.SelectedDate) = "" And (Year(calDueDate.SelectedDate) = 4501 Or Year(calDueDate.SelectedDate) = 1899 Or Year(calDueDate.SelectedDate) < 1950) Then
                ProgressCase("Due Date is required!", False)
                Return
            End If

        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField1Mandatory")
        If strValue = "1" Then
            If Trim(txtMyField1.Text) = "" Then
                ' The messages use the captions that setMyFieldsCaption loaded from AppSettings.
                ProgressCase(lblMyField1.Text & " field is required!", False)
                Return
            End If
        End If

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField2Mandatory")
        If strValue = "1" Then
            If Trim(txtMyField2.Text) = "" Then
                ProgressCase(lblMyField2.Text & " field is required!", False)
                Return
            End If
        End If
        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField3Mandatory")
        If strValue = "1" Then
            If Trim(txtMyField3.Text) = "" Then
                ProgressCase(lblMyField3.Text & " field is required!", False)
                Return
            End If
        End If
        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField4Mandatory")
        If strValue = "1" Then
            ' The drop-down custom fields 4 to 6 follow the same placeholder rule as the
            ' department.
            If ddlMyField4.SelectedIndex = 0 And ddlMyField4.Items.Count > 1 Then
                ProgressCase(lblMyField4.Text & " field is required!", False)
                Return
            End If
        End If
        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField5Mandatory")
        If strValue = "1" Then
            If ddlMyField5.SelectedIndex = 0 And ddlMyField5.Items.Count > 1 Then
                ProgressCase(lblMyField5.Text & " field is required!", False)
                Return
            End If
        End If
        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField6Mandatory")
        If strValue = "1" Then
            If ddlMyField6.SelectedIndex = 0 And ddlMyField6.Items.Count > 1 Then
                ProgressCase(lblMyField6.Text & " field is required!", False)
                Return
            End If
        End If
        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField7Mandatory")
        If strValue = "1" Then
            If Trim(txtMyField7.Text) = "" Then
                ProgressCase(lblMyField7.Text & " field is required!", False)
                Return
            End If
        End If
        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField8Mandatory")
        If strValue = "1" Then
            If Trim(txtMyField8.Text) = "" Then
                ProgressCase(lblMyField8.Text & " field is required!", False)
                Return
            End If
        End If
        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField9Mandatory")
        If strValue = "1" Then
            If Trim(txtMyField9.Text) = "" Then
                ProgressCase(lblMyField9.Text & " field is required!", False)
                Return
            End If
        End If
        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("MyField10Mandatory")
        If strValue = "1" Then
            If Trim(txtMyField10.Text) = "" Then
                ProgressCase(lblMyField10.Text & " field is required!", False)
                Return
            End If
        End If

        strMessage = "Case " & lblCaseNumber.Text & " is marked as resolved and submitted to Team Helpdesk folder in Outlook successfully!"
        ' Reached only after every enabled check has passed.
        CreateXMLRequest(True, "SCO_CASE_CLOSE", lblCaseEntryID.Text)
        ProgressCase(strMessage, False)
        HideAll()
    End Sub
    ''' <summary>
    ''' Sends SCO_CASE_REOPEN; LoadCaseToForm shows this button only for resolved cases.
    ''' </summary>
    Protected Sub cmdReOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdReOpen.Click
        Dim msg As String
        msg = "Case " & lblCaseNumber.Text & " is being submitted for re-opening in Team Helpdesk folder!"
        CreateXMLRequest(True, "SCO_CASE_REOPEN", lblCaseEntryID.Text)
        ProgressCase(msg, False)
        HideAll()
    End Sub
    ''' <summary>
    ''' Sends SCO_CASE_DELETE once the browser confirm set up in RefreshCase has been accepted.
    ''' </summary>
    Protected Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        Dim msg As String
        msg = "Case " & lblCaseNumber.Text & " is being submitted for deletion from Team Helpdesk folder!"
        CreateXMLRequest(True, "SCO_CASE_DELETE", lblCaseEntryID.Text)
        ProgressCase(msg, False)
        HideAll()
    End Sub

    ''' <summary>
    ''' Hides the case table, the editor, the subject and the attachment area once a request has
    ''' been written.
    ''' </summary>
    Public Sub HideAll()
        ResetForm()

        Me.oEdit1.Visible = False
        Me.txtSubject.Visible = False
        Me.lblSubject.Visible = False

        Me.spanAttachments.Visible = False
    End Sub

    Public Sub ResetForm()

        TableCase.Visible = False
    End Sub
    ''' <summary>
    ''' Deletes the case file named by lblCaseNumber and each attachment in dicList that resolves
    ''' inside Temp and exists, then empties dicList. dicList holds names only after FromString has
    ''' run in the same request.
    ''' </summary>
    Public Sub RemoveFiles()
        Dim lngCounter As Integer
        Dim myFile As System.IO.FileInfo
        Dim strFilePath As String
        strFilePath = GetTempFilePath(lblCaseNumber.Text & ".xml")
        If strFilePath <> "" Then DeleteMyCasesXML(strFilePath)
        If dicList.Count > 0 Then
            For lngCounter = 0 To dicList.Count - 1
                strFilePath = GetTempFilePath(CStr(dicList.Item(lngCounter)))
                If strFilePath <> "" Then
                    myFile = New IO.FileInfo(strFilePath)
                    If myFile.Exists Then myFile.Delete()
                End If
                myFile = Nothing
            Next
            dicList.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Splits JoinedList on the separator, CRLF by default, and appends each non-empty piece to
    ''' dicList, so "a", blank line, "b" adds "a" and "b". Calling it twice in one request appends
    ''' the names twice.
    ''' </summary>
    Public Sub FromString(ByVal JoinedList As String, Optional ByVal strSeparator As String = vbCrLf)
        Dim strArray, v
        If JoinedList = "" Then Exit Sub

        strArray = Split(JoinedList, strSeparator)
        For Each v In strArray
            If CStr(v) <> "" Then
                dicList.Add(CStr(v))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Captions come straight from AppSettings; a missing key leaves the label empty.
    ''' </summary>
    Protected Sub setMyFieldsCaption()
        lblMyField1.Text = System.Configuration.ConfigurationManager.AppSettings.Item("MyField1Title")
        lblMyField2.Text = System.Configuration.ConfigurationManager.AppSettings.Item("MyField2Title")
        lblMyField3.Text = System.Configuration.ConfigurationManager.AppSettings.Item("MyField3Title")
        lblMyField4.Text = System.Configuration.ConfigurationManager.AppSettings.Item("MyField4Title")
        lblMyField5.Text = System.Configuration.ConfigurationManager.AppSettings.Item("MyField5Title")
        lblMyField6.Text = System.Configuration.ConfigurationManager.AppSettings.Item("MyField6Title")
        lblMyField7.Text = System.Configuration.ConfigurationManager.AppSettings.Item("MyField7Title")
        lblMyField8.Text = System.Configuration.ConfigurationManager.AppSettings.Item("MyField8Title")
        lblMyField9.Text = System.Configuration.ConfigurationManager.AppSettings.Item("MyField9Title")
        lblMyField10.Text = System.Configuration.ConfigurationManager.AppSettings.Item("MyField10Title")

    End Sub
    ''' <summary>
    ''' Selects the first item whose trimmed text equals the trimmed value; otherwise the list stays
    ''' on index 0, the placeholder. An empty list is left alone. Setting ddl.Text sets the selected
    ''' value, which equals the text for items added by fillDropDownFields.
    ''' </summary>
    Protected Sub SetSafeValue(ByRef ddl As System.Web.UI.WebControls.DropDownList, ByVal strValue As String)
        Dim i As Integer
        If ddl.Items.Count > 0 Then
            ddl.SelectedIndex = 0
            For i = 0 To ddl.Items.Count - 1
                If Trim(ddl.Items.Item(i).Text) = Trim(strValue) Then
                    ddl.Text = strValue
                    Exit For
                End If
            Next
        End If

    End Sub
    'get value of imported XML file
    Private Function GetTagValueFromXMLDocument(ByVal objXMLFile As Xml.XmlDocument, ByVal strTagName As String) As String
        Dim items1 As Xml.XmlNodeList
        Dim objXMLNode As Xml.XmlNode
        Dim strValue As String = ""
        ' Searches the whole document, so the first element with that name anywhere wins; a
        ' missing or empty element gives "".
        items1 = objXMLFile.GetElementsByTagName(strTagName)
        objXMLNode = items1.Item(0)
        If Not objXMLNode Is Nothing Then
            If objXMLNode.InnerText <> "" Then
                strValue = objXMLNode.InnerText
            End If
        End If

        objXMLNode = Nothing
        Return strValue
    End Function
    ''' <summary>
    ''' Drops everything up to and including the first underscore. "12_report.pdf" has "_" at
    ''' position 3, so Right takes 13 - 3 characters, giving "report.pdf". With no underscore, InStr
    ''' is 0 and the whole name is returned.
    ''' </summary>
    Private Function GetActualAttachmentName(ByVal strTempname As String) As String
        On Error Resume Next
        GetActualAttachmentName = Right(strTempname, Len(strTempname) - InStr(strTempname, "_"))
        Err.Clear()
    End Function
    ''' <summary>
    ''' Builds one attachment link per non-empty child of the first strTagName element, joined by
    ''' &lt;br&gt;. Each link points into the Temp folder by the stored name and shows the name
    ''' without its prefix through GetActualAttachmentName; both are HTML-encoded. Returns "" when
    ''' the element is missing or all its children are empty.
    ''' </summary>
    Private Function GetAttachmentHTML(ByVal objXMLFile As Xml.XmlDocument, ByVal strTagName As String) As String

        Dim items1 As Xml.XmlNodeList
        Dim objXMLNode As Xml.XmlNode
        Dim objAttachmentNode As Xml.XmlNode
        Dim lngCounter As Integer = 0
        Dim strHTML As String = ""
        Dim strTicketPrefix As String = "CASE-"
        Dim strValue As String = ""

        items1 = objXMLFile.GetElementsByTagName(strTagName)
        objAttachmentNode = items1.Item(0)
        If objAttachmentNode IsNot Nothing Then
            For lngCounter = 0 To objAttachmentNode.ChildNodes.Count - 1
                objXMLNode = objAttachmentNode.ChildNodes.Item(lngCounter)
                If objXMLNode.InnerText <> "" Then
                    If strHTML = "" Then
                        strHTML = "<img border='0' src='images/attachment.png'>&nbsp;<a href='Temp\" & Server.HtmlEncode(objXMLNode.InnerText) & "'>" & Server.HtmlEncode(GetActualAttachmentName(objXMLNode.InnerText)) & "</a>"
                    Else
                        strHTML = strHTML & "<br>" & "<img border='0' src='images/attachment.png'>&nbsp;<a href='Temp\" & Server.HtmlEncode(objXMLNode.InnerText) & "'>" & Server.HtmlEncode(GetActualAttachmentName(objXMLNode.InnerText)) & "</a>"
                    End If
                End If
            Next
            Return strHTML
        End If
        items1 = Nothing
        Return strValue
    End Function
    ''' <summary>
    ''' Returns the text between the end of the opening body tag and &lt;/BODY&gt;, matching
    ''' case-insensitively on an upper-case copy but cutting from the original. For
    ''' "&lt;html&gt;&lt;body class='x'&gt;Hi&lt;/body&gt;&lt;/html&gt;", "&lt;BODY" is at 7, its
    ''' "&gt;" at 22 and "&lt;/BODY&gt;" at 25, so Mid takes 25 - 22 - 1 = 2 characters from 23,
    ''' giving "Hi". Input of two characters or fewer, or with no body tag, comes back unchanged.
    ''' </summary>
    Function fncGetBody(ByVal strHTMLDoc As String) As String
        Dim lngStart As Integer
        Dim lngEnd As Integer
        Dim strTemp As String

        If Len(strHTMLDoc) > 2 Then
            strTemp = UCase(strHTMLDoc)

            lngStart = InStr(1, strTemp, "<BODY")
            If lngStart = 0 Then
                fncGetBody = strHTMLDoc
                Exit Function
            End If

            lngStart = InStr(lngStart, strTemp, ">")

            lngEnd = InStr(lngStart, strTemp, "</BODY>")

            On Error Resume Next
            strTemp = Mid(strHTMLDoc, lngStart + 1, (lngEnd - lngStart - 1))
            ' Without a closing tag, lngEnd is 0, the length goes negative and Mid raises error 5,
            ' so the whole input is returned instead.
            If Err.Number = 5 Then
                Err.Clear()
                fncGetBody = strHTMLDoc
            Else
                fncGetBody = strTemp
            End If

        Else
            fncGetBody = strHTMLDoc
        End If
    End Function
    ''' <summary>
    ''' Removes html, head and title tags written in all upper or all lower case (the title text
    ''' stays), then keeps only the body part through fncGetBody.
    ''' </summary>
    Private Function FilterDescriptionHTMLTags(ByVal strDescription As String) As String
        Dim strTemp As String
        Dim newDescription As String
        strTemp = strDescription
        strTemp = Replace(strTemp, "<HTML>", "")
        strTemp = Replace(strTemp, "</HTML>", "")
        strTemp = Replace(strTemp, "<html>", "")
        strTemp = Replace(strTemp, "</html>", "")
        strTemp = Replace(strTemp, "<HEAD>", "")
        strTemp = Replace(strTemp, "</HEAD>", "")
        strTemp = Replace(strTemp, "<head>", "")
        strTemp = Replace(strTemp, "</head>", "")
        strTemp = Replace(strTemp, "<title>", "")
        strTemp = Replace(strTemp, "</title>", "")
        strTemp = Replace(strTemp, "<TITLE>", "")
        strTemp = Replace(strTemp, "</TITLE>", "")
        newDescription = fncGetBody(strTemp)
        Return newDescription
    End Function

    ''' <summary>
    ''' Fills the form controls from the case XML at strFile. The lists must already be filled,
    ''' since SetSafeValue can only pick existing items. Within the method, ProblemCategory must be
    ''' selected before fillProblemType rebuilds the types, and that must happen before ProblemType
    ''' is matched.
    ''' </summary>
    Protected Function LoadCaseToForm(ByVal strFile As String) As Boolean
        TableCase.Visible = True
        Dim objXMLFile As Xml.XmlDocument

        Dim strMessage As String
        Dim blnIsResolved, blnCanEdit, blnConfigMulipleTechnicians As Boolean
        Dim strTechnicians, strName, strValue As String
        objXMLFile = New Xml.XmlDocument
        ' With no resolver, no external DTD or entity is fetched while loading.
        objXMLFile.XmlResolver = Nothing
        objXMLFile.Load(strFile)
        ' lblCaseNumber holds the number from the file, separate from lblSelectedCaseNumber, which
        ' comes from the query string. The button messages and RemoveFiles use this one.
        lblCaseNumber.Text = GetTagValueFromXMLDocument(objXMLFile, "CaseNumber")

        oEdit1.Text = GetTagValueFromXMLDocument(objXMLFile, "Description")

        oEdit1.Width = System.Web.UI.WebControls.Unit.Pixel(810)
        oEdit1.Height = System.Web.UI.WebControls.Unit.Pixel(460)
        txtNotes.Text = GetTagValueFromXMLDocument(objXMLFile, "Notes")
        txtSubject.Text = GetTagValueFromXMLDocument(objXMLFile, "Subject")

        txtCreatedBy.Text = GetTagValueFromXMLDocument(objXMLFile, "CreatedBy")

        txtDateCreated.Text = StringToDate(GetTagValueFromXMLDocument(objXMLFile, "DateCreated"))
        txtLastModified.Text = StringToDate(GetTagValueFromXMLDocument(objXMLFile, "LastModified"))

        ' IsResolved must hold a value CBool accepts, such as "True" or "False". An empty tag
        ' makes the conversion throw, and the tick handler's Catch then stops polling.
        blnIsResolved = CBool(GetTagValueFromXMLDocument(objXMLFile, "IsResolved"))
        ' Resolved cases can be reopened or deleted but not saved or closed; ongoing cases can be
        ' saved, closed or deleted.
        If blnIsResolved Then
            txtDateClosed.Text = StringToDate(GetTagValueFromXMLDocument(objXMLFile, "DateClosed"))
            txtDateClosed.Visible = True
            lblClosedDate.Visible = True
            lblCaseType.Text = "Resolved"
            btnSubmit.Visible = False

            cmdReOpen.Visible = True
            cmdMarkAsComplete.Visible = False
            cmdDelete.Visible = True
        Else
            txtDateClosed.Visible = False
            lblClosedDate.Visible = False
            lblCaseType.Text = "Ongoing"
            cmdReOpen.Visible = False

            btnSubmit.Visible = True
            cmdMarkAsComplete.Visible = True
            cmdDelete.Visible = True
        End If

        SetSafeValue(ddlOrigin, GetTagValueFromXMLDocument(objXMLFile, "Origin"))
        SetSafeValue(ddlProblemCategory, GetTagValueFromXMLDocument(objXMLFile, "ProblemCategory"))
        ' Rebuilds the types for whatever category was selected, the placeholder included, before
        ' ProblemType is matched.
        fillProblemType(ddlProblemCategory.SelectedItem.Text)
        SetSafeValue(ddlProblemType, GetTagValueFromXMLDocument(objXMLFile, "ProblemType"))
        SetSafeValue(ddlStatus, GetTagValueFromXMLDocument(objXMLFile, "Status"))

        ' Importance is converted to an Integer index, so "2" selects the third item.
        ddlPriority.SelectedIndex = GetTagValueFromXMLDocument(objXMLFile, "Importance")
        txtCallerName.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerName")

        SetSafeValue(ddlCallerEmail, GetTagValueFromXMLDocument(objXMLFile, "CallerEmail"))
        ' An email not found in ddlCallerEmail leaves the placeholder selected, so the page
        ' switches to new-caller mode and shows the address in the text box.
        If ddlCallerEmail.SelectedIndex = 0 Then
            txtCallerEmail.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerEmail")
            ddlCaller.SelectedIndex = 1
            ShowCallerFields(True)
        End If

        txtCallerAddress.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerAddress")
        txtCallerMobile.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerMobile")
        txtCallerCompany.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerCompany")
        txtCallerPhone.Text = GetTagValueFromXMLDocument(objXMLFile, "CallerPhone")
        SetSafeValue(ddlCallerDepartment, GetTagValueFromXMLDocument(objXMLFile, "CallerDepartment"))

        ' The file's CustomFieldN tags feed the MyFieldN controls; fields 4 to 6 are lists and the
        ' rest are text boxes.
        txtMyField1.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField1")
        txtMyField2.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField2")
        txtMyField3.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField3")
        SetSafeValue(ddlMyField4, GetTagValueFromXMLDocument(objXMLFile, "CustomField4"))
        SetSafeValue(ddlMyField5, GetTagValueFromXMLDocument(objXMLFile, "CustomField5"))
        SetSafeValue(ddlMyField6, GetTagValueFromXMLDocument(objXMLFile, "CustomField6"))
        txtMyField7.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField7")
        txtMyField8.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField8")
        txtMyField9.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField9")
        txtMyField10.Text = GetTagValueFromXMLDocument(objXMLFile, "CustomField10")

        ' Short-date mode drops the time, and VisibleDate moves the calendar to that month.
        calDueDate.SelectedDate = StringToDate(GetTagValueFromXMLDocument(objXMLFile, "DueDate"), True)
        calDueDate.VisibleDate = StringToDate(GetTagValueFromXMLDocument(objXMLFile, "DueDate"), True)

        SetSafeValue(ddlSLA, GetTagValueFromXMLDocument(objXMLFile, "SLA"))

        strValue = System.Configuration.ConfigurationManager.AppSettings.Item("AllowMultipleTechnicians")
        If strValue = "1" Then blnConfigMulipleTechnicians = True Else blnConfigMulipleTechnicians = False
        strTechnicians = GetTagValueFromXMLDocument(objXMLFile, "Technicians")


        If blnConfigMulipleTechnicians Then
            ' Names separated by "/" become one per line, so "t1/t2" gives t1 and t2 on separate
            ' lines.
            txtTechnicianList.Text = Replace(strTechnicians, "/", vbCrLf)
        Else
            ' In single mode only the first name is used, so "t1 / t2" becomes "t1".
            If InStr(strTechnicians, "/") > 0 Then
                strTechnicians = Trim(Left(strTechnicians, InStr(strTechnicians, "/") - 1))
            End If
            ddlTechnicians.SelectedValue = strTechnicians
        End If

        ' Kept as text; cmdMarkAsComplete_Click treats "0" or empty here as no time recorded.
        lblTotalTimeSpent.Text = GetTagValueFromXMLDocument(objXMLFile, "TimeSpent")

        ' The links are set as raw HTML inside the span.
        spanAttachments.InnerHtml = GetAttachmentHTML(objXMLFile, "Attachments")

        ' The grids are filled after the form fields; each one hides itself when its section is
        ' missing.
        subLoadOtherCases(objXMLFile)
        subLoadEmailHistory(objXMLFile)
        subLoadTimeSpent(objXMLFile)
        objXMLFile = Nothing
    End Function
    ''' <summary>
    ''' Runs at the end of each request and drops dicList first. Once polling has stopped, the case
    ''' file is deleted, so it is read at most in the tick that found it; while the timer is on, the
    ''' file is kept for the next tick.
    ''' </summary>
    Protected Sub Page_Unload(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Unload
        dicList = Nothing
        Dim myFile As System.IO.FileInfo
        Dim strFilePath As String
        strFilePath = GetTempFilePath(lblSelectedCaseNumber.Text & ".xml")
        If strFilePath <> "" Then
            myFile = New IO.FileInfo(strFilePath)
            If myFile.Exists AndAlso Not TimerLoadCase.Enabled Then
                myFile.Delete()
            End If
        End If
        myFile = Nothing
    End Sub
    ''' <summary>
    ''' Builds the time-spent grid from the children of the first WorkDescriptions element. Fields
    ''' are taken by position: index 2 is the technician, 1 the date, 4 the description and 3 the
    ''' time. Each entry therefore needs at least five child nodes, and index 0 is not shown.
    ''' Entries without children are skipped.
    ''' </summary>
    Protected Sub subLoadTimeSpent(ByVal objXMLDocument As Xml.XmlDocument)
        Dim lngCounter, lngChildCount As Integer
        Dim dtTimeSpent As System.Data.DataTable
        Dim objChildNode, objXMLNodeList As Xml.XmlNode
        Dim dtrTimeSpent As System.Data.DataRow
        Dim dclTimespent As System.Data.DataColumn
        Dim strTechnician, strDate, strTimeSpent, strDescription As String


        objXMLNodeList = objXMLDocument.GetElementsByTagName("WorkDescriptions").Item(0)
        dtTimeSpent = New System.Data.DataTable("tblTimeSpent")

        dclTimespent = New System.Data.DataColumn("Technician")
        dclTimespent.DataType = System.Type.GetType("System.String")
        dtTimeSpent.Columns.Add(dclTimespent)
        dclTimespent = New System.Data.DataColumn("Date")
        dclTimespent.DataType = System.Type.GetType("System.String")
        dtTimeSpent.Columns.Add(dclTimespent)
        dclTimespent = New System.Data.DataColumn("Description")
        dclTimespent.DataType = System.Type.GetType("System.String")
        dtTimeSpent.Columns.Add(dclTimespent)
        dclTimespent = New System.Data.DataColumn("Time Spent")
        dclTimespent.DataType = System.Type.GetType("System.String")
        dtTimeSpent.Columns.Add(dclTimespent)


        If objXMLNodeList IsNot Nothing Then
            For lngCounter = 0 To objXMLNodeList.ChildNodes.Count - 1
                objChildNode = objXMLNodeList.ChildNodes.Item(lngCounter)
                If objChildNode.HasChildNodes Then
                    dtrTimeSpent = dtTimeSpent.NewRow()
                    dtrTimeSpent.Item(0) = objChildNode.ChildNodes.Item(2).InnerText
                    ' The Date from StringToDate is stored in a String column, so it shows in the
                    ' server culture's format.
                    dtrTimeSpent.Item(1) = StringToDate(objChildNode.ChildNodes.Item(1).InnerText)
                    dtrTimeSpent.Item(2) = objChildNode.ChildNodes.Item(4).InnerText
                    dtrTimeSpent.Item(3) = objChildNode.ChildNodes.Item(3).InnerText
                    dtTimeSpent.Rows.Add(dtrTimeSpent)
                End If
            Next
        End If
        If dtTimeSpent IsNot Nothing Then
            If dtTimeSpent.Rows.Count > 0 Then
                gvTimeSpent.DataSource = dtTimeSpent
                gvTimeSpent.DataBind()
                gvTimeSpent.Visible = True
            Else
                gvTimeSpent.Visible = False
            End If

        End If
        objXMLNodeList = Nothing
        dtTimeSpent = Nothing
        dclTimespent = Nothing
        objChildNode = Nothing
        dtrTimeSpent = Nothing

    End Sub
    ''' <summary>
    ''' Builds the other-cases grid from two levels below OtherCasesFromCaller. Each group's
    ''' children that have content become rows of number (0), date (1), subject (2) and status (4),
    ''' and child 3, the entry ID, goes into lstOtherCasesFromCallerEntryID in the same order, so a
    ''' grid row index finds its entry ID. Any exception skips the rest, leaving the grid unbound
    ''' and its visibility unchanged.
    ''' </summary>
    Protected Sub subLoadOtherCases(ByVal objXMLDocument As Xml.XmlDocument)
        Dim lngCounter, lngChild1Count, lngChild2Count As Integer
        Dim dtOtherCases As System.Data.DataTable
        Dim objChild2Node, objChild1Node, objXMLNodeList As Xml.XmlNode
        Dim dtrOtherCases As System.Data.DataRow
        Dim dclOtherCases As System.Data.DataColumn
        Try
            dclOtherCases = New System.Data.DataColumn("Case Number")
            dclOtherCases.DataType = System.Type.GetType("System.String")
            dtOtherCases = New System.Data.DataTable("tblOtherCases")
            dtOtherCases.Columns.Add(dclOtherCases)

            dclOtherCases = New System.Data.DataColumn("Date Created")
            dclOtherCases.DataType = System.Type.GetType("System.String")

            dtOtherCases.Columns.Add(dclOtherCases)

            dclOtherCases = New System.Data.DataColumn("Subject")
            dclOtherCases.DataType = System.Type.GetType("System.String")

            dtOtherCases.Columns.Add(dclOtherCases)

            dclOtherCases = New System.Data.DataColumn("Status")
            dclOtherCases.DataType = System.Type.GetType("System.String")

            dtOtherCases.Columns.Add(dclOtherCases)
            ' Cleared before reading, so the list indexes line up with the new rows.
            lstOtherCasesFromCallerEntryID.Items.Clear()
            objXMLNodeList = objXMLDocument.GetElementsByTagName("OtherCasesFromCaller").Item(0)
            If objXMLNodeList IsNot Nothing Then

                For lngCounter = 0 To objXMLNodeList.ChildNodes.Count - 1
                    objChild1Node = objXMLNodeList.ChildNodes.Item(lngCounter)
                    If objChild1Node.HasChildNodes Then

                        For lngChild2Count = 0 To objChild1Node.ChildNodes.Count - 1
                            objChild2Node = objChild1Node.ChildNodes.Item(lngChild2Count)

                            If objChild2Node.HasChildNodes Then
                                dtrOtherCases = dtOtherCases.NewRow()
                                dtrOtherCases.Item(0) = objChild2Node.ChildNodes.Item(0).InnerText
                                dtrOtherCases.Item(1) = StringToDate(objChild2Node.ChildNodes.Item(1).InnerText)
                                dtrOtherCases.Item(2) = objChild2Node.ChildNodes.Item(2).InnerText
                                dtrOtherCases.Item(3) = objChild2Node.ChildNodes.Item(4).InnerText
                                ' The entry ID goes to the hidden list in step with the row just
                                ' built.
                                lstOtherCasesFromCallerEntryID.Items.Add(objChild2Node.ChildNodes.Item(3).InnerText)
                                dtOtherCases.Rows.Add(dtrOtherCases)

                            End If

                        Next
                    End If
                Next


            End If

            If dtOtherCases IsNot Nothing Then
                If dtOtherCases.Rows.Count > 0 Then
                    gvOtherCases.DataSource = dtOtherCases
                    gvOtherCases.DataBind()
                    gvOtherCases.Visible = True
                Else
                    gvOtherCases.Visible = False
                End If
            End If

        Catch ex As Exception

        End Try


        objXMLNodeList = Nothing
        dtOtherCases = Nothing
        dclOtherCases = Nothing
        objChild1Node = Nothing
        dtrOtherCases = Nothing
        objChild2Node = Nothing
    End Sub
    ''' <summary>
    ''' Builds the e-mail history grid from the children of the first EmailHistory element:
    ''' direction (0), subject (1) and date (2), with the entry ID (3) kept in
    ''' lstEmailHistoryEntryID at the row's index. The display, reply and forward links appear only
    ''' when there are rows.
    ''' </summary>
    Protected Sub subLoadEmailHistory(ByVal objXMLDocument As Xml.XmlDocument)
        Dim lngCounter, lngChildCount As Integer
        Dim dtEmailHistory As System.Data.DataTable
        Dim objChildNode, objXMLNodeList As Xml.XmlNode
        Dim dtrEmailHistory As System.Data.DataRow
        Dim dclEmailHistory As System.Data.DataColumn
        Dim strTechnician, strDate, strTimeSpent, strDescription As String

        dtEmailHistory = New System.Data.DataTable("tblEmailHistory")

        dclEmailHistory = New System.Data.DataColumn("Sent/Received")
        dclEmailHistory.DataType = System.Type.GetType("System.String")
        dtEmailHistory.Columns.Add(dclEmailHistory)
        dclEmailHistory = New System.Data.DataColumn("Subject")
        dclEmailHistory.DataType = System.Type.GetType("System.String")
        dtEmailHistory.Columns.Add(dclEmailHistory)
        dclEmailHistory = New System.Data.DataColumn("Date")
        dclEmailHistory.DataType = System.Type.GetType("System.String")
        dtEmailHistory.Columns.Add(dclEmailHistory)

        lstEmailHistoryEntryID.Items.Clear()

        objXMLNodeList = objXMLDocument.GetElementsByTagName("EmailHistory").Item(0)
        If objXMLNodeList IsNot Nothing Then

            For lngCounter = 0 To objXMLNodeList.ChildNodes.Count - 1
                objChildNode = objXMLNodeList.ChildNodes.Item(lngCounter)

                If objChildNode.HasChildNodes Then

                    dtrEmailHistory = dtEmailHistory.NewRow()

                    dtrEmailHistory.Item(0) = objChildNode.ChildNodes.Item(0).InnerText
                    dtrEmailHistory.Item(1) = objChildNode.ChildNodes.Item(1).InnerText

                    dtrEmailHistory.Item(2) = StringToDate(objChildNode.ChildNodes.Item(2).InnerText)
                    ' Added in row order, so gvEmailHistory_SelectedIndexChanged can use the
                    ' selected index directly.
                    lstEmailHistoryEntryID.Items.Add(objChildNode.ChildNodes.Item(3).InnerText)
                    dtEmailHistory.Rows.Add(dtrEmailHistory)

                End If

            Next

        End If

        If dtEmailHistory IsNot Nothing Then
            If dtEmailHistory.Rows.Count > 0 Then
                gvEmailHistory.DataSource = dtEmailHistory
                gvEmailHistory.DataBind()
                gvEmailHistory.Visible = True
                hlEmailHistoryDisplay.Visible = True
                hlEmailHistoryReply.Visible = True
                hlEmailHistoryForward.Visible = True
            Else
                gvEmailHistory.Visible = False
                hlEmailHistoryDisplay.Visible = False
                hlEmailHistoryReply.Visible = False
                hlEmailHistoryForward.Visible = False
            End If


        End If
        objXMLNodeList = Nothing
        dtEmailHistory = Nothing
        dclEmailHistory = Nothing
        objChildNode = Nothing
        dtrEmailHistory = Nothing

    End Sub

    ''' <summary>
    ''' Toggles a section by its link's caption. "[show]" reveals tt and flips the caption to
    ''' "[hide]"; any other caption hides tt and sets "[show]". The caption persists across
    ''' postbacks, which keeps the toggle consistent.
    ''' </summary>
    Public Sub ShowTable(ByVal tt As System.Web.UI.HtmlControls.HtmlTable, ByVal ll As System.Web.UI.WebControls.LinkButton)
        If ll.Text = "[show]" Then
            tt.Visible = True
            ll.Text = "[hide]"
        Else
            tt.Visible = False
            ll.Text = "[show]"
        End If
    End Sub
    ''' <summary>
    ''' Handles linkButtonDueDate, even though the handler's name does not follow the control's
    ''' name.
    ''' </summary>
    Protected Sub lbTemp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles linkButtonDueDate.Click
        ShowTable(TableDueDate, linkButtonDueDate)
    End Sub
    Protected Sub linkButtonMyFields_Click(ByVal sender As Object, ByVal e As EventArgs) Handles linkButtonMyFields.Click
        ShowTable(TableMyFields, linkButtonMyFields)
    End Sub
    Protected Sub linkButtonTechnicians_Click(ByVal sender As Object, ByVal e As EventArgs) Handles linkButtonTechnicians.Click
        ShowTable(TableTechnicians, linkButtonTechnicians)
    End Sub
    Protected Sub linkButtonCaller_Click(ByVal sender As Object, ByVal e As EventArgs) Handles linkButtonCaller.Click
        ShowTable(TableCaller, linkButtonCaller)
    End Sub
    Protected Sub linkButtonProblem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles linkButtonProblem.Click
        ShowTable(tableProblem, linkButtonProblem)
    End Sub
    Protected Sub linkButtonOtherCases_Click(ByVal sender As Object, ByVal e As EventArgs) Handles linkButtonOtherCases.Click
        ShowTable(TableOtherCases, linkButtonOtherCases)
    End Sub
    Protected Sub linkButtonEmailHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles linkButtonEmailHistory.Click
        ShowTable(TableEmailHistory, linkButtonEmailHistory)
    End Sub
    Protected Sub linkButtonTimeSpent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles linkButtonTimeSpent.Click
        ShowTable(TableTimeSpent, linkButtonTimeSpent)
    End Sub
    Protected Sub linkButtonNotes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles linkButtonNotes.Click
        ShowTable(TableNotes, linkButtonNotes)
    End Sub
    ''' <summary>
    ''' Takes the case number from cell 1 of the selected row and the entry ID from the same index
    ''' in lstOtherCasesFromCallerEntryID. The link opens loadcase.aspx in a new window with both as
    ''' id and entryid, which RefreshCase there requires.
    ''' </summary>
    Protected Sub gvOtherCases_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvOtherCases.SelectedIndexChanged
        hlOtherCases.Target = "_blank"
        hlOtherCases.Text = "Open Case " & gvOtherCases.SelectedRow.Cells.Item(1).Text
        hlOtherCases.NavigateUrl = "loadcase.aspx?id=" + gvOtherCases.SelectedRow.Cells.Item(1).Text + "&entryid=" + lstOtherCasesFromCallerEntryID.Items.Item(gvOtherCases.SelectedIndex).Text
    End Sub
    ''' <summary>
    ''' All three links use the entry ID at the selected row's index in lstEmailHistoryEntryID and
    ''' differ only in the action parameter.
    ''' </summary>
    Protected Sub gvEmailHistory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvEmailHistory.SelectedIndexChanged
        hlEmailHistoryDisplay.Target = "_blank"
        hlEmailHistoryDisplay.NavigateUrl = "loademail.aspx?action=display&entryid=" + lstEmailHistoryEntryID.Items.Item(gvEmailHistory.SelectedIndex).Text
        hlEmailHistoryDisplay.Visible = True
        hlEmailHistoryReply.Target = "_blank"
        hlEmailHistoryReply.NavigateUrl = "loademail.aspx?action=reply&entryid=" + lstEmailHistoryEntryID.Items.Item(gvEmailHistory.SelectedIndex).Text
        hlEmailHistoryReply.Visible = True
        hlEmailHistoryForward.Target = "_blank"
        hlEmailHistoryForward.NavigateUrl = "loademail.aspx?action=forward&entryid=" + lstEmailHistoryEntryID.Items.Item(gvEmailHistory.SelectedIndex).Text
        hlEmailHistoryForward.Visible = True
    End Sub

    ''' <summary>
    ''' Runs the full first-load sequence again: the lists are refilled, the old case file is
    ''' deleted and a fresh SCO_CASE_LOAD request is sent.
    ''' </summary>
    Protected Sub cmdRefreshCase_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRefreshCase.Click
        RefreshCase()
    End Sub

    ''' <summary>
    ''' Joins year, month, day, hour and minute with tabs and no padding, so the 7th of month 3 at
    ''' 14:05 gives the year, 3, 7, 14 and 5, tab-separated. Seconds are dropped.
    ''' </summary>
    Function DateToString(ByVal dt As DateTime) As String
        DateToString = _
              CStr(Year(dt)) & vbTab & Month(dt) & vbTab & _
               Day(dt) & vbTab & Hour(dt) & vbTab & Minute(dt)
    End Function
    ''' <summary>
    ''' Parses either a string that IsDate accepts or the tab form written by DateToString. Tab
    ''' input must carry all five fields DateToString writes, because indexes 3 and 4 are read.
    ''' Input with fewer than three fields, the empty string included, returns Now.
    ''' </summary>
    Public Function StringToDate(ByVal strDate As String, Optional ByVal blnShortDate As Boolean = False) As Date

        If IsDate(strDate) Then
            Return CDate(strDate)
        Else
            Dim strTemp As String = "", varArray = Split(strDate, vbTab)
            If UBound(varArray) > 1 Then
                Dim CurrentDate As Date = CDate(DateSerial(CInt(varArray(0)), CInt(varArray(1)), CInt(varArray(2))) & " " & TimeSerial(CInt(varArray(3)), CInt(varArray(4)), 0))
                If blnShortDate Then
                    ' Formatting to a short date and parsing it back drops the time, leaving
                    ' midnight.
                    Return CDate(FormatDateTime(CurrentDate, DateFormat.ShortDate))
                Else
                    Return CurrentDate
                End If
            Else
                Return Now
            End If
        End If
    End Function
End Class

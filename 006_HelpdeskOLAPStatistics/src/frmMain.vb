' Main form of an OLAP statistics viewer: it loads a table of helpdesk cases from an Access
' database into a RadarSoft cube, shows that cube through a pivot grid and a chart, and lets the
' user arrange, save, reload and synchronize views of it. Startup reads a database path from the
' command line. Only after strProductCode has been set from DLLs found beside the executable does
' it restore the saved layouts and the export styles held in the registry, and then build the cube
' in subLoadDB. Views travel as two cViewFields collections, one of hierarchies and one of
' measures, keyed by display name. They are either collected from the active tab and written to an
' .olapreport XML file, or read back and replayed into the grid and chart. Every lookup goes by
' display name, so the captions assigned in subLoadDB are the contract that saved views and the
' predefined views in subGridreports depend on.
Imports RadarSoft.WinForms
Imports RadarSoft.WinForms.Grid
Imports RadarSoft.WinForms.Desktop
Imports RadarSoft.WinForms.GridChart
Imports RadarSoft.Common

''' <summary>
''' The form owns one cube, TolapCube1, that both TolapGrid1 and TolapChart1 use as their source.
''' Most routines below therefore reset one or both controls and then rebuild a layout by looking up
''' hierarchies and measures by display name.
''' </summary>
Public Class frmMain
    Const DB_ACCESS = "HelpdeskOLAP.mdb"
#Region "Form property"
    ''' <summary>
    ''' Removes a single trailing forward slash or backslash so callers can append "\name" without
    ''' doubling the separator. For example, "C:\Data\" becomes "C:\Data", while "C:\Data" and an
    ''' empty string come back unchanged because their last character is not a slash. Only one
    ''' character is removed, so "C:\Data\\" still ends in a backslash.
    ''' </summary>
    Public Function fncClearEndSlash(ByVal strPath As String) As String
        On Error Resume Next
        If Strings.Right(strPath, 1) = "/" Or Strings.Right(strPath, 1) = "\" Then
            fncClearEndSlash = Strings.Left(strPath, Len(strPath) - 1)
        Else
            fncClearEndSlash = strPath
        End If
        Err.Clear()
    End Function
    ''' <summary>
    ''' Saves state on every close, whatever triggers it. The grid and chart layouts are written
    ''' first to XML files in the settings folder, and then the export styles of both controls are
    ''' written to the registry under the current strProductCode.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Save User interface Settings
        Call SaveUISettings()
        Call SaveSettingsToRegistry()
    End Sub
    ''' <summary>
    ''' Runs the startup sequence only when a command-line argument is present and one of the
    ''' product DLLs sits next to the executable; otherwise the form opens with an empty, inactive
    ''' cube. The order matters: strProductCode must be set before ReadSettingsFromRegistry, because
    ''' every registry helper builds its key path from it, and the saved layouts are restored before
    ''' subLoadDB builds the cube.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strCommand As String = ""

        On Error GoTo L0

        'Check if a file has been passed

        strCommand = Command()

        ' The whole argument text is treated as one database path. Spaces in it are expected to
        ' arrive encoded as "*_*" (see EncodeParameterFriendly), so that the path survives as a
        ' single token.
        If strCommand <> "" Then

            'To understand which product it is launched from
            Dim strSCOPath As String, strSCOSUPath As String
            ' Finding either of the first two DLLs marks the installation as product code "SCO".
            ' The third DLL is checked only when neither of the first two exists, and finding it
            ' gives "SCOSU".
            strSCOPath = fncClearEndSlash(Application.StartupPath) & "\TeamHelpdeskManager.dll"
            strSCOSUPath = fncClearEndSlash(Application.StartupPath) & "\TeamHelpdeskClient.dll"
            If My.Computer.FileSystem.FileExists(strSCOPath) = True Or My.Computer.FileSystem.FileExists(strSCOSUPath) = True Then
                strProductCode = "SCO"
            Else
                ' The path variable is reused for the third DLL. When that DLL is also missing,
                ' strProductCode keeps whatever value it already had.
                strSCOPath = fncClearEndSlash(Application.StartupPath) & "\PersonalHelpdesk.dll"
                If My.Computer.FileSystem.FileExists(strSCOPath) = True Then
                    strProductCode = "SCOSU"
                End If
            End If

            ' If strProductCode is still empty at this point, no layouts or styles are read and no
            ' database is loaded.
            If strProductCode <> "" Then

                'Open User interface Settings
                Call OpenUISettings()

                ' Reads the export styles for both controls from this product's registry keys. On
                ' first run the keys are created from the controls' current values.
                Call ReadSettingsFromRegistry()

                ' Decoding turns each "*_*" back into a space before the path reaches the Jet
                ' connection string. For example, "C:\Help*_*Desk\cases.mdb" becomes "C:\Help
                ' Desk\cases.mdb".
                Call subLoadDB(DecodeParameterFriendly(strCommand))
            End If

        End If

        Exit Sub

L0:
        ' Errors raised while reading settings are reported here under the tag "fMain.Load".
        ' Errors inside subLoadDB are caught by that routine's own handler and never reach this
        ' point.
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.Load")

    End Sub
    ''' <summary>
    ''' Inverse of DecodeParameterFriendly: each space becomes "*_*", so a path with spaces can be
    ''' passed as one command-line token. A path that already contains "*_*" would come back from
    ''' decoding with spaces in its place.
    ''' </summary>
    Public Function EncodeParameterFriendly(ByVal strDBPath As String) As String
        EncodeParameterFriendly = Replace(strDBPath, " ", "*_*")
    End Function
    ''' <summary>
    ''' Reverses EncodeParameterFriendly by replacing every "*_*" with a space. A string without
    ''' that marker is returned unchanged.
    ''' </summary>
    Public Function DecodeParameterFriendly(ByVal strRawPath As String) As String
        DecodeParameterFriendly = Replace(strRawPath, "*_*", " ")
    End Function
    ''' <summary>
    ''' Rebuilds the whole cube from the tblCases table of the given Access file. The controls are
    ''' emptied and the cube is deactivated and cleared, the table is read into a DataTable, and
    ''' measures and hierarchies are declared against its columns. Only then is the cube activated
    ''' and attached to the grid and chart. Measures and hierarchies are found later purely by the
    ''' captions given here, so renaming one breaks saved .olapreport files and the predefined views
    ''' in subGridreports.
    ''' </summary>
    Public Sub subLoadDB(ByVal strDBPath As String)
        Dim cnDB As OleDb.OleDbConnection
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim da As OleDb.OleDbDataAdapter
        Dim thHelpdeskOverview As TCubeHierarchy
        Dim mesOld As TCubeMeasure
        Dim thAsset As TCubeHierarchy
        Dim thCaller As TCubeHierarchy
        Dim thCallerDepartment As TCubeHierarchy
        Dim thCallerCompany As TCubeHierarchy

        cnDB = New OleDb.OleDbConnection
        On Error GoTo L0

        'Reset to grid and chart to emtpy and deactivate the cube.
        Call ResetGrid()
        Call ResetChart()
        ' The cube must be inactive while its measures and dimensions are cleared and redeclared.
        ' It is switched back on only after every hierarchy exists.
        TolapCube1.Active = False
        TolapCube1.Measures.Clear()
        TolapCube1.Dimensions.Clear()

        ' Uses the Jet 4.0 OLE DB provider, with strDBPath appended unquoted as the data source,
        ' so the path must point to a file that provider can open.
        cnDB.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDBPath
        da = New OleDb.OleDbDataAdapter("Select * FROM tblCases", cnDB)
        ' Fill opens the closed connection itself and closes it again when it finishes, so cnDB is
        ' never opened explicitly. The rows land in a new table inside ds.
        da.Fill(ds)

        ' If no table comes back, no measures or hierarchies are declared and the cube stays
        ' inactive, yet the grid and chart are still attached to it further down.
        If ds.Tables.Count > 0 Then

            ' The column positions used below (16 to 20, 24 to 33 and 49) refer to the column
            ' order produced by "Select *". They therefore depend on the physical column order of
            ' tblCases.
            dt = ds.Tables.Item(0)

            'Cube Data Source relize from DataTable
            TolapCube1.DataSource = dt

            'Add measure to cube from Column name in data source
            With TolapCube1
                ' AddMeasure takes the source column name first and the display caption second.
                ' The caption, here "Cost" for the Rate column, is the name every other routine
                ' uses to find the measure.
                .AddMeasure(dt, "Rate", "Cost")
                ' With the pattern "##.##", 1.5 hours displays as "1.5". With "####", 90 minutes
                ' displays as "90". Under either pattern a zero value renders as an empty cell,
                ' because "#" placeholders print nothing for zero.
                .AddMeasure(dt, "OpenDurationHr", "Open Duration (Hrs)").DefaultFormat = "##.##"
                .AddMeasure(dt, "OpenDuration", "Open Duration (Mins)").DefaultFormat = "####"
                .AddMeasure(dt, "ResolutionDurationHr", "Resolution Duration (Hrs)").DefaultFormat = "##.##"
                .AddMeasure(dt, "ResolutionDuration", "Resolution Duration (Mins)").DefaultFormat = "####"
                .AddMeasure(dt, "ElapsedDurationHr", "Elapsed Duration (Hrs)").DefaultFormat = "##.##"
                .AddMeasure(dt, "ElapsedDuration", "Elapsed Duration (Mins)").DefaultFormat = "####"

                ' Response durations follow the same pattern as the others: an hours measure with
                ' two decimals paired with a minutes measure shown as a whole number.
                .AddMeasure(dt, "ResponseDurationHr", "Response Duration (Hrs)").DefaultFormat = "##.##"
                .AddMeasure(dt, "ResponseDuration", "Response Duration (Mins)").DefaultFormat = "####"

                ' A calculated measure has no source column. Its value for each row is filled in
                ' by TolapCube1_OnCalculateField, which writes to a row field named exactly by
                ' this caption, so the caption and the handler must stay in step.
                mesOld = .AddCalculatedMeasure(dt, GetType(Double), "Time Spent (hrs)")
                mesOld.DefaultFormat = ""
                ' Summed across the rows that fall in a cell. For example, rows of 90 and 30
                ' minutes contribute 1.5 and 0.5, so the cell shows 2 hours.
                mesOld.AggregateFunction = TFunction.Sum
                ' mesOld is only a handle to the measure just added. It is reused each time to set
                ' that measure's format and aggregate function.
                mesOld = .AddMeasure(dt, "TimeSpent", "Time Spent (mins)")
                mesOld.DefaultFormat = ""
                mesOld.AggregateFunction = TFunction.Sum
                mesOld = .AddMeasure(dt, "Importance", "Importance")
                mesOld.DefaultFormat = ""
                ' Uses Max rather than Sum, so a cell shows the highest Importance among its
                ' cases. For example, rows with 1, 3 and 2 show 3.
                mesOld.AggregateFunction = TFunction.Max
                mesOld = .AddMeasure(dt, "CaseNumber", "Cases")
                mesOld.DefaultFormat = ""
                ' Counts CaseNumber values, so "Cases" is the number of rows in the cell rather
                ' than a sum of case numbers. The same per-row CaseNumber is also the divisor in
                ' the two average calculations.
                mesOld.AggregateFunction = TFunction.Count

                ' Although named averages, these two measures are summed per cell like the other
                ' time measures. Each row contributes its own quotient, and the cell shows the sum
                ' of those quotients.
                mesOld = .AddCalculatedMeasure(dt, GetType(Double), "Average Time Spent (hrs)")
                mesOld.DefaultFormat = ""
                mesOld.AggregateFunction = TFunction.Sum
                mesOld = .AddCalculatedMeasure(dt, GetType(Double), "Average Time Spent (mins)")
                mesOld.DefaultFormat = ""
                mesOld.AggregateFunction = TFunction.Sum


            End With


            'Add Dimension to cube
            With TolapCube1


                'Case Hierarchies>
                thHelpdeskOverview = .AddHierarchy("Problems", dt, "ProblemType", , "Problem Type")
                ' thAsset briefly holds the Problem Category hierarchy here and is reassigned to
                ' an asset column further down. The composite on the next line therefore has to be
                ' built before that reassignment.
                thAsset = .AddHierarchy("Problems", dt, "ProblemCategory", , "Problem Category")
                ' Composite levels follow the array order, so "Category by Type" puts Problem
                ' Category on top and Problem Type beneath it. The Problems predefined views look
                ' it up by this name.
                .MakeUpCompositeHierarchy("Problems", "Category by Type", New TCubeHierarchy() {thAsset, thHelpdeskOverview})

                .AddHierarchy("Problems", dt, "Status", , "Problem Status")
                ' The hierarchy reads the "ProblemField" column but takes its caption from the
                ' column at position 49. When a data adapter fills a table, each column's Caption
                ' defaults to its ColumnName, so this display name follows whatever that column is
                ' called.
                .AddHierarchy("Problems", dt, "ProblemField", , dt.Columns(49).Caption)

                ' Caller Name is kept in thCaller so that one hierarchy can serve as the lower
                ' level of both caller composites below.
                thCaller = .AddHierarchy("Callers", dt, "CallerName", , "Caller Name")
                .AddHierarchy("Callers", dt, "CallerEmail", , "Caller Email")
                thCallerDepartment = .AddHierarchy("Callers", dt, "CallerDepartment", , "Caller Department")
                thCallerCompany = .AddHierarchy("Callers", dt, "CallerCompany", , "Caller Company")
                ' Department over caller, named "Caller by Department". The Callers3 to Callers6
                ' predefined views look it up by that name.
                .MakeUpCompositeHierarchy("Callers", "Caller by Department", New TCubeHierarchy() {thCallerDepartment, thCaller})
                ' Company over caller, named "Caller by Company". The Callers1 and Callers2
                ' predefined views use this name.
                .MakeUpCompositeHierarchy("Callers", "Caller by Company", New TCubeHierarchy() {thCallerCompany, thCaller})

                ' The Technician dimension is created explicitly before its single hierarchy is
                ' added. The other dimensions are named only inside their AddHierarchy calls.
                .AddDimension("Technician")
                ' The source column is "Technicians" and the display name is "Technician Name",
                ' the name the Technicians predefined views pass.
                .AddHierarchy("Technician", dt, "Technicians", , "Technician Name")

                ' The Case dimension carries "Case Type", which is the partner hierarchy in most
                ' predefined views in subGridreports.
                .AddHierarchy("Case", dt, "Author", , "Created By")
                .AddHierarchy("Case", dt, "Origin", , "Origin")
                .AddHierarchy("Case", dt, "CaseType", , "Case Type")
                .AddHierarchy("Case", dt, "Subject", , "Subject")
                ' The text column strImportance becomes a hierarchy captioned "Importance", the
                ' same text as the numeric Importance measure. Hierarchies and measures are
                ' searched in separate collections (Dimensions versus Measures), so the shared
                ' name does not clash.
                .AddHierarchy("Case", dt, "strImportance", , "Importance")
                .AddHierarchy("Case", dt, "ServiceLevel", , "Service Level")
                .AddHierarchy("Case", dt, "AssociatedUsers", , "Associated Users")

                ' Asset columns are addressed by positions 16 to 20 and named after their own
                ' captions, so both the field and the display name come from the table.
                ' thCallerDepartment is reused here to hold the column-16 hierarchy; its part in
                ' the caller composite above is already fixed.
                thCallerDepartment = .AddHierarchy("Assets", dt, dt.Columns(16).Caption, , dt.Columns(16).Caption)
                thAsset = .AddHierarchy("Assets", dt, dt.Columns(17).Caption, , dt.Columns(17).Caption)

                .AddHierarchy("Assets", dt, dt.Columns(18).Caption, , dt.Columns(18).Caption)
                .AddHierarchy("Assets", dt, dt.Columns(19).Caption, , dt.Columns(19).Caption)
                .AddHierarchy("Assets", dt, dt.Columns(20).Caption, , dt.Columns(20).Caption)
                ' The composite name is built from column 17's caption, with column 17 as the top
                ' level and column 16 beneath. If that caption is "Type", the name becomes "Asset
                ' by Type", which the Assets predefined views look up. With any other caption
                ' those views find no hierarchy and show only Case Type with the measure.
                .MakeUpCompositeHierarchy("Assets", "Asset by " & dt.Columns(17).Caption, New TCubeHierarchy() {thAsset, thCallerDepartment})

                ' Ten custom-field hierarchies come from positions 24 through 33. Each one is
                ' named after its column, so the display names change whenever those columns are
                ' renamed.
                .AddHierarchy("Custom Fields", dt, dt.Columns(24).Caption, , dt.Columns(24).Caption)
                .AddHierarchy("Custom Fields", dt, dt.Columns(25).Caption, , dt.Columns(25).Caption)
                .AddHierarchy("Custom Fields", dt, dt.Columns(26).Caption, , dt.Columns(26).Caption)
                .AddHierarchy("Custom Fields", dt, dt.Columns(27).Caption, , dt.Columns(27).Caption)
                .AddHierarchy("Custom Fields", dt, dt.Columns(28).Caption, , dt.Columns(28).Caption)
                .AddHierarchy("Custom Fields", dt, dt.Columns(29).Caption, , dt.Columns(29).Caption)
                .AddHierarchy("Custom Fields", dt, dt.Columns(30).Caption, , dt.Columns(30).Caption)
                .AddHierarchy("Custom Fields", dt, dt.Columns(31).Caption, , dt.Columns(31).Caption)
                .AddHierarchy("Custom Fields", dt, dt.Columns(32).Caption, , dt.Columns(32).Caption)
                .AddHierarchy("Custom Fields", dt, dt.Columns(33).Caption, , dt.Columns(33).Caption)

                ' Each date column becomes its own dimension, holding nine calendar hierarchies
                ' and one composite built by AddDateHierarchy.
                Call AddDateHierarchy("DateCreated", "Date Created", dt)
                Call AddDateHierarchy("DateClosed", "Date Closed", dt)
                Call AddDateHierarchy("DueDate", "Date Due", dt)
                Call AddDateHierarchy("DateReceived", "Date Received", dt)

                'End Hierarchies>

                'Activate Cube
                .Active = True

            End With
        End If

        'Chart and grid use a cube such as data source
        TolapChart1.Cube = TolapCube1
        ' Both controls share this one cube instance. That is why the grid and the chart always
        ' offer the same hierarchies and measures, and why SynchronizeView can find fields by
        ' display name in either control.
        TolapGrid1.Cube = TolapCube1

        'Activate Toolboxes
        TolapGrid1.ShowToolbox = True
        ' Turns on the toolbox of each control so the user can drag hierarchies and measures onto
        ' the axes.
        TolapChart1.ShowToolbox = True

        ' Reached only on success. Fill has already closed the connection it opened, so this call
        ' only makes the closed state explicit.
        cnDB.Close()
        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.LoadDB")
    End Sub
    ''' <summary>
    ''' Adds nine BI hierarchies over one date column, all placed in a dimension named by
    ''' strFieldCaption. Each is named "&lt;period&gt; - &lt;caption&gt;", for example "Year - Date
    ''' Created" or "Hour - Date Created". Mytable is passed ByRef but is only read.
    ''' </summary>
    Private Sub AddDateHierarchy(ByVal strFieldName As String, ByVal strFieldCaption As String, ByRef Mytable As DataTable)
        With TolapCube1
            ' The TBIMembersType value decides how each date is grouped: by year, quarter, month
            ' name, weekday name, day of month, day of year, week of year, month number or hour.
            .AddBIHierarchy(strFieldCaption, Mytable, "Year - " & strFieldCaption, strFieldName, TBIMembersType.ltTimeYear)
            .AddBIHierarchy(strFieldCaption, Mytable, "Quarter - " & strFieldCaption, strFieldName, TBIMembersType.ltTimeQuarter)
            .AddBIHierarchy(strFieldCaption, Mytable, "Month - " & strFieldCaption, strFieldName, TBIMembersType.ltTimeMonthLong)
            .AddBIHierarchy(strFieldCaption, Mytable, "Day of the Week - " & strFieldCaption, strFieldName, TBIMembersType.ltTimeDayOfWeekLong)
            .AddBIHierarchy(strFieldCaption, Mytable, "Day of the Month - " & strFieldCaption, strFieldName, TBIMembersType.ltTimeDayOfMonth)
            .AddBIHierarchy(strFieldCaption, Mytable, "Day of the Year - " & strFieldCaption, strFieldName, TBIMembersType.ltTimeDayOfYear)
            .AddBIHierarchy(strFieldCaption, Mytable, "Week Of the year - " & strFieldCaption, strFieldName, TBIMembersType.ltTimeWeekOfYear)
            .AddBIHierarchy(strFieldCaption, Mytable, "Month Number - " & strFieldCaption, strFieldName, TBIMembersType.ltTimeMonthNumber)
            .AddBIHierarchy(strFieldCaption, Mytable, "Hour - " & strFieldCaption, strFieldName, TBIMembersType.ltTimeHour)

            ' Builds a composite with the levels Year, Quarter, Month, Day of the Month and Hour,
            ' in that order, named after the caption itself (for example "Date Created"). This is
            ' the name the Date/Time predefined views pass. The strings must match the hierarchy
            ' names created above exactly. The day-of-week, day-of-year, week and month-number
            ' hierarchies stay standalone.
            .MakeUpCompositeHierarchy(strFieldCaption, strFieldCaption, New String() {"Year - " & strFieldCaption, "Quarter - " & strFieldCaption, _
                        "Month - " & strFieldCaption, "Day of the Month - " & strFieldCaption, _
                    "Hour - " & strFieldCaption})
        End With
    End Sub
    ''' <summary>
    ''' Fills the three calculated measures for each source row from its TimeSpent field (in
    ''' minutes) and its CaseNumber field. The target field names must equal the captions used in
    ''' subLoadDB. For example, TimeSpent 90 with CaseNumber 3 gives 1.5 hours, 0.5 average hours
    ''' and 30 average minutes.
    ''' </summary>
    Private Sub TolapCube1_OnCalculateField(ByVal Sender As Object, ByVal e As RadarSoft.WinForms.Desktop.TCalculateFieldArgs) Handles TolapCube1.OnCalculateField
        ' Errors are ignored one statement at a time. A row whose values cannot be divided, such
        ' as a null TimeSpent, leaves the failing field unassigned while the following statements
        ' still run.
        On Error Resume Next
        e.Row("Time Spent (hrs)") = Convert.ToDouble(e.Row("TimeSpent") / 60)
        ' Divides by 60 first and then by CaseNumber. For example, 120 minutes with CaseNumber 4
        ' gives 2 / 4 = 0.5 hours.
        e.Row("Average Time Spent (hrs)") = e.Row("TimeSpent") / 60 / e.Row("CaseNumber")
        e.Row("Average Time Spent (mins)") = e.Row("TimeSpent") / e.Row("CaseNumber")
        Err.Clear()
    End Sub


    ''' <summary>
    ''' Pulls every hierarchy of every dimension out of both the column area and the row area, then
    ''' hides every measure. The grid ends up empty while the cube stays loaded and active.
    ''' </summary>
    Private Sub ResetGrid()
        Dim d As TDimension
        Dim h As THierarchy
        Dim m As TMeasure
        On Error Resume Next
        For Each d In TolapGrid1.Dimensions
            For Each h In d.Hierarchies
                ' Each hierarchy is pulled from both areas because its current area is not
                ' checked. Errors are ignored, so pulling it from an area it is not in does not
                ' stop the loop.
                TolapGrid1.PivotingOut(h, TLayoutArea.laColumn)
                TolapGrid1.PivotingOut(h, TLayoutArea.laRow)
            Next
        Next
        For Each m In TolapGrid1.Measures
            ' In the grid, a measure is shown or hidden through Visible. Hiding every measure here
            ' is what lets each layout routine show only the measures it chooses.
            m.Visible = False
        Next
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Does the same sweep as ResetGrid for the chart, except that measures are pivoted out of both
    ''' areas rather than hidden. The chart layout routines place measures on an axis, so an axis
    ''' left with an old measure would carry it into the next view.
    ''' </summary>
    Private Sub ResetChart()
        Dim d As TDimension
        Dim h As THierarchy
        Dim m As TMeasure
        On Error Resume Next
        For Each d In TolapChart1.Dimensions
            For Each h In d.Hierarchies
                TolapChart1.PivotingOut(h, TLayoutArea.laColumn)
                TolapChart1.PivotingOut(h, TLayoutArea.laRow)

            Next
        Next
        For Each m In TolapChart1.Measures
            ' Measures are pivoted out the same way as hierarchies, once per area, and any error
            ' from an area the measure is not in is ignored.
            TolapChart1.PivotingOut(m, TLayoutArea.laColumn)
            TolapChart1.PivotingOut(m, TLayoutArea.laRow)
        Next
        Err.Clear()
    End Sub

#End Region
#Region "Open/Save Report View files"
    ''' <summary>
    ''' Row hierarchies are appended with PivotingLast, but column hierarchies are inserted with
    ''' PivotingFirst, so column fields end up in reverse list order: fields A then B in dicList
    ''' give B, A on the column axis. Unlike the grid version, this routine does not use
    ''' IndexNumber.
    ''' </summary>
    Public Sub ShowReportChartDynamic(ByVal colHierarchy As cViewFields, ByVal colMeasure As cViewFields, ByVal blnChartMode As Boolean)
        'This procedure displays a report view (colHierarchy and colMeasure) in the chart, depending on the blnChartMode (grid or chart mode)
        'colHierarchy contains list of dimensions (hierarchy DisplayName) in particular order with the indication if it is row or column axe
        'colMeasure contains list of measures (measure Display Name) in particular order with the indication of the axe position (row or column)
        'blnChartMode is true if we are in chart mode and false if it is grid mode
        Dim objView As cViewField
        Dim objItem As Object
        Dim h As THierarchy
        Dim m As TMeasure

        ' Any error goes to the handler under the tag "frmMain.ShowReportChartDynamic".
        On Error GoTo L0

        'Reset to chart and grid
        Call ResetChart()

        'Lock the chart to block all updates
        TolapChart1.BeginUpdate()

        'Display Hierarchies (Dimensions) correctly

        'Loop through the dimensions/hierarchies

        For Each objItem In colHierarchy.dicList
            ' Items in dicList are expected to be cViewField objects. Anything else raises a cast
            ' error that goes straight to L0.
            objView = CType(objItem, cViewField)
            If Not (objView Is Nothing) Then
                'Return the Hierarchy from the chart list of hierarchies from its Display Name (cView object does not contains the Name of the Hierarchy)
                h = TolapChart1.Dimensions.FindHierarchyByDisplayName(objView.DisplayName)
                If Not (h Is Nothing) Then
                    ' In chart mode, each hierarchy goes back to the axis recorded for it: fields
                    ' not marked as column fields go to the rows and column fields go to the
                    ' columns.
                    If blnChartMode = True Then
                        If Not (objView.IsColumnField) Then
                            TolapChart1.PivotingLast(h, TLayoutArea.laRow)
                        Else
                            TolapChart1.PivotingFirst(h, TLayoutArea.laColumn)
                        End If
                    Else
                        'This procedure is a bit counter intuitive but if column field are dropped while we are in Grid mode
                        'they are dropped on the chart hierarchy in the row
                        If (objView.IsColumnField) Then
                            ' The net effect is that a view taken from the grid is transposed in
                            ' the chart: grid column fields become chart row fields and grid row
                            ' fields become chart column fields.
                            TolapChart1.PivotingLast(h, TLayoutArea.laRow)
                        Else
                            TolapChart1.PivotingFirst(h, TLayoutArea.laColumn)
                        End If
                    End If
                End If
            End If
        Next

        ' Measures are placed after all hierarchies, so the axes are already populated when each
        ' measure is pivoted.
        For Each objItem In colMeasure.dicList
            objView = CType(objItem, cViewField)

            'Return the Measure from the chart list of hierarchies from its Display Name (cView object does not contains the Name of the Hierarchy)
            m = TolapChart1.Measures.FindByDisplayName(objView.DisplayName)
            If Not (m Is Nothing) Then
                ' In chart mode, IsColumnField False puts the measure on the column area and True
                ' puts it on the row area.
                If blnChartMode = True Then
                    If Not (objView.IsColumnField) Then
                        'The measure is for the column area
                        TolapChart1.Pivoting(m, TLayoutArea.laColumn)
                    Else
                        'The measure is for the row area
                        TolapChart1.Pivoting(m, TLayoutArea.laRow)
                    End If
                Else
                    ' Outside chart mode, every measure goes to the row area whatever its
                    ' IsColumnField says.
                    TolapChart1.Pivoting(m, TLayoutArea.laRow)
                End If
                ' MeasurePosition is stored as an integer and cast back to the enum. It belongs to
                ' the axes layout of the control that owns the measure, so when several measures
                ' are replayed the last one processed sets it.
                m.Grid.AxesLayout.MeasurePosition = CType(objView.MeasurePosition, TMeasurePosition)
                ' Making the measure visible after pivoting it is what shows its values in the
                ' chart.
                m.Visible = True
            End If
        Next

        'UNLOCK THE CHART TO ALLOW UPDATES
        TolapChart1.EndUpdate()

        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "frmMain.ShowReportChartDynamic")
    End Sub
    ''' <summary>
    ''' Grid counterpart of ShowReportChartDynamic: it clears the grid and inserts each found
    ''' hierarchy with Pivoting at its saved IndexNumber, so the grid keeps the recorded order. When
    ''' blnChartMode is True, meaning the view came from the chart, the axes are swapped and column
    ''' fields go to grid rows; otherwise the saved axis is kept. Measures need no pivoting here;
    ''' only their position and visibility are set.
    ''' </summary>
    Public Sub ShowReportGridDynamic(ByVal colHierarchy As cViewFields, ByVal colMeasure As cViewFields, ByVal blnChartMode As Boolean)
        Dim objView As cViewField
        Dim objItem As Object
        Dim h As THierarchy
        Dim m As TMeasure

        On Error GoTo L0

        'Reinitialize Grid to no dimensions on the row and column area and no measures
        Call ResetGrid()

        'LOCK THE GRID TO BLOCK UPDATES
        TolapGrid1.BeginUpdate()

        'Loop throught the Hierarchy list (hierarchy are items in the dicList collection)
        For Each objItem In colHierarchy.dicList
            objView = CType(objItem, cViewField)

            'Return the Hierarchy from the Grid list of hierarchies from its Display Name (cView object does not contains the Name of the Hierarchy)
            h = TolapGrid1.Dimensions.FindHierarchyByDisplayName(objView.DisplayName)

            If Not (h Is Nothing) Then
                If Not blnChartMode Then
                    If Not (objView.IsColumnField) Then
                        ' IndexNumber is the zero-based position recorded from RowAxis or
                        ' ColumnAxis.IndexOf when the view was captured. For example, 0 puts the
                        ' hierarchy back as the first field of its area.
                        TolapGrid1.Pivoting(h, TLayoutArea.laRow, objView.IndexNumber)
                    Else
                        TolapGrid1.Pivoting(h, TLayoutArea.laColumn, objView.IndexNumber)
                    End If
                Else
                    ' When the view came from the chart, the axes are reversed so that the grid
                    ' and the chart remain transposed relative to each other.
                    If (objView.IsColumnField) Then
                        TolapGrid1.Pivoting(h, TLayoutArea.laRow, objView.IndexNumber)
                    Else
                        TolapGrid1.Pivoting(h, TLayoutArea.laColumn, objView.IndexNumber)
                    End If
                End If
            End If
        Next

        'Loop through the measure list to display the measure in the grid
        For Each objItem In colMeasure.dicList

            objView = CType(objItem, cViewField)

            'LOCATE THE MEASURE
            m = TolapGrid1.Measures.FindByDisplayName(objView.DisplayName)

            If Not (m Is Nothing) Then
                ' The saved integer is cast back to TMeasurePosition and applied through the
                ' measure's grid layout before the measure is made visible.
                m.Grid.AxesLayout.MeasurePosition = CType(objView.MeasurePosition, TMeasurePosition)

                'SETTING THE MEASURE ITEM VISIBLE PROPERTY TO TRUE WILL DISPLAY THE MEASURE IN THE GRID.
                m.Visible = True
            End If

        Next

        'UNLOCK THE GRID TO ALLOW UPDATES
        TolapGrid1.EndUpdate()

        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "frmMain.ShowReportGridDynamic")
    End Sub
    ''' <summary>
    ''' Parses an .olapreport file written by SaveCustomReport back into the two cViewFields
    ''' collections and replays them, first into the grid and then into the chart. blnChartMode is
    ''' always False here, so the grid receives the axes as stored and the chart receives them
    ''' transposed. A missing file, or a file lacking either dimensions or measures, leaves both
    ''' controls as they were.
    ''' </summary>
    Public Sub OpenCustomReport(ByVal strFullReportPath As String)
        'This procedure reads an options file in report view format 
        Dim colHierarchy As New cViewFields
        Dim colMeasure As New cViewFields
        Dim blnChartMode As Boolean

        Dim i As Integer, xTot As Integer
        Dim xnode As Xml.XmlNode
        Dim xList As Xml.XmlNodeList
        Dim xDoc As New Xml.XmlDocument
        Dim objViewField As cViewField

        'Initialize CHART or GRID mode
        'For Chart ViewMode the flag is Set to True
        blnChartMode = False

        Dim StrFullPath As String = ""


        Dim strContentHierarchy As String = ""

        On Error GoTo L0

        If My.Computer.FileSystem.FileExists(strFullReportPath) = True Then

            ' With no resolver, the document loads without fetching external DTDs or entities, so
            ' only the file's own content is read.
            xDoc.XmlResolver = Nothing
            xDoc.Load(strFullReportPath)

            '=================================================================================
            ' REBUILD 2 COLLECTIONS VIEWFIELD
            ' colHierarchy & colMeasure
            ' USING THE XML FILE 
            'Get the Dimension Node (List of Dimension)
            xList = xDoc.GetElementsByTagName("DIMENSIONS")
            ' GetElementsByTagName matches the element name as written, regardless of the
            ' namespace attributes on the root. Only the first DIMENSIONS element is read.
            If Not (xList Is Nothing) Then
                If xList.Count > 0 Then
                    ' Each child of DIMENSIONS is expected to be one DIMENSION element whose inner
                    ' text cViewField.FromText can parse back into a name, axis, position and
                    ' index.
                    xTot = xList.Item(0).ChildNodes.Count
                    For i = 0 To xTot - 1
                        ' GET THE CURRENT NODE
                        xnode = xList.Item(0).ChildNodes.Item(i)
                        ' CREATE A VIEW FIELD OBJECT
                        objViewField = New cViewField
                        ' TO GET THE VALUE FROM THE XML
                        objViewField.FromText(xnode.InnerText)
                        If Trim(CStr(colHierarchy.dicList.Contains(objViewField.DisplayName))) <> "" Then
                            ' Each field is added with its DisplayName as the key, the same name
                            ' later used to find the hierarchy in the grid and the chart.
                            colHierarchy.dicList.Add(objViewField, objViewField.DisplayName, Nothing, Nothing)
                        End If
                    Next

                End If
            End If

            '=================================================================================
            ' REBUILD 2 COLLECTIONS VIEWFIELD & colMeasure
            xList = xDoc.GetElementsByTagName("MEASURES")
            ' The measures are rebuilt the same way from the first MEASURES element, one
            ' cViewField per child MEASURE element.
            If Not (xList Is Nothing) Then
                If xList.Count > 0 Then
                    xTot = xList.Item(0).ChildNodes.Count
                    For i = 0 To xTot - 1
                        ' GET THE CURRENT NODE
                        xnode = xList.Item(0).ChildNodes.Item(i)
                        ' CREATE A VIEW FIELD OBJECT
                        objViewField = New cViewField
                        ' 
                        objViewField.FromText(xnode.InnerText)

                        If Trim(CStr(colMeasure.dicList.Contains(objViewField.DisplayName))) <> "" Then
                            colMeasure.dicList.Add(objViewField, objViewField.DisplayName, Nothing, Nothing)
                        End If
                    Next
                End If
            End If

            'End Loading XML>


            xDoc = Nothing

            ' Both lists must have entries; a view with hierarchies but no measures, or the
            ' reverse, is ignored. The grid is filled before the chart, and each display routine
            ' resets its own control first.
            If colHierarchy.dicList.Count > 0 And colMeasure.dicList.Count > 0 Then
                'First show it in the grid
                Call ShowReportGridDynamic(colHierarchy, colMeasure, blnChartMode)
                'Show the View in the Chart
                Call ShowReportChartDynamic(colHierarchy, colMeasure, blnChartMode)
            End If
        End If

        ' The local collections are released once both controls have been filled.
        colHierarchy = Nothing
        colMeasure = Nothing
        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "frmMain.OpenCustomReport")
    End Sub
    ''' <summary>
    ''' Captures the layout of whichever tab is selected into two cViewFields collections and writes
    ''' them with SaveCustomReport. With blnSaveAsInFile True, any path can be chosen through
    ''' ShowSaveReportViewToFile. With False, only a name is asked for, and the file goes to the
    ''' views folder, replacing any file with that name. Nothing is written when the active control
    ''' has no placed hierarchy or no active measure.
    ''' </summary>
    Private Sub SaveOLAPViewFile(ByVal blnSaveAsInFile As Boolean)
        'This Procedure saves a View of the Chart and the Grid in an XML file

        'cViewField
        'DisplayName: Display Name in Chart or Grid Hierarchy
        'IsColumnField: True if it is a dimension it is a column field
        '               True for for a measure, it means if it has been displayed as a row measure or a Column Measure
        'IndexNumber:   Indicate the position of the field in the axe between all the fields



        Dim colHierarchy As New cViewFields
        Dim colMeasure As New cViewFields

        Dim objViewField As cViewField

        Dim strReportsPath As String
        Dim strReportName As String = ""

        Dim blnChartMode As Boolean

        Dim dims As TDimensions = Nothing
        Dim meas As TMeasures = Nothing

        blnChartMode = False

        strReportsPath = ""

        On Error GoTo L0

        'Check if the active "OLAP on the Fly" Tab is Grid or Chart => Set the Source 
        If tcOLAP.SelectedTab.Text = "Chart" Then
            dims = TolapChart1.Dimensions
            meas = TolapChart1.Measures
            ' blnChartMode decides which control's Measures list supplies each measure's
            ' IndexNumber further down.
            blnChartMode = True
        ElseIf tcOLAP.SelectedTab.Text = "Grid" Then
            dims = TolapGrid1.Dimensions
            meas = TolapGrid1.Measures
            blnChartMode = False
        End If

        'Loop through dimensions and Hierarchy.
        'For each Active HIERARCHY i.e. dropped on the grid or chart. 
        'Then Save its:
        '   Name
        '   Which axe it is on in the CHART/Grid
        '   The Position on the CHART/Grid
        Dim [dim] As TDimension
        Dim hie As THierarchy
        Dim mes As TMeasure
        Dim measPos As Integer

        ' Every hierarchy in every dimension is examined, but only those whose State is neither
        ' Empty nor Self are recorded.
        For Each [dim] In dims
            For Each hie In [dim].Hierarchies
                'Add non empty hierarchy in the list
                'Loop in Rows and Columns

                If Not (hie.State = THierarchyState.Empty) And Not (hie.State = THierarchyState.Self) Then


                    objViewField = New cViewField

                    With objViewField
                        'Add Dimension Informatio
                        .DisplayName = hie.DisplayName
                        ' The axis is read from the dimension's grid layout. A hierarchy on the
                        ' column axis gets IsColumnField True and its zero-based position, so the
                        ' second column field gets IndexNumber 1; one on the row axis gets False
                        ' and its row position. A hierarchy on neither axis keeps cViewField's
                        ' initial values.
                        If [dim].Grid.AxesLayout.ColumnAxis.Contains(hie) Then
                            .IsColumnField = True
                            .IndexNumber = [dim].Grid.AxesLayout.ColumnAxis.IndexOf(hie)
                        ElseIf [dim].Grid.AxesLayout.RowAxis.Contains(hie) Then
                            .IsColumnField = False
                            .IndexNumber = [dim].Grid.AxesLayout.RowAxis.IndexOf(hie)
                        End If
                    End With

                    'If the hierarchy is not already in the colHierarchy list then add it
                    If Not colHierarchy.dicList.Contains(objViewField.DisplayName) Then
                        ' Entries are keyed by DisplayName, and an entry whose name is already
                        ' present is skipped, so two hierarchies sharing a display name are saved
                        ' only once.
                        colHierarchy.dicList.Add(objViewField, objViewField.DisplayName, Nothing, Nothing)
                    End If
                End If
            Next
        Next

        'Save the Measure List
        For Each mes In meas
            ' Only measures flagged IsActive are stored. An active measure may still be hidden,
            ' which is what IsColumnField records below.
            If (mes.IsActive) Then
                'Check the Measure Position True for Column False for Row)

                measPos = (mes.Grid.AxesLayout.MeasurePosition)

                objViewField = New cViewField

                With objViewField
                    'Add Dimension Informatio
                    .DisplayName = mes.DisplayName
                    ' The MeasurePosition enum is stored as its integer value and cast back to
                    ' TMeasurePosition when the view is replayed.
                    .MeasurePosition = measPos

                    ' For measures, IsColumnField records visibility: True for an active but
                    ' hidden measure and False for a visible one.
                    If Not (mes.Visible) Then
                        .IsColumnField = True
                    Else
                        .IsColumnField = False
                    End If

                    'Add an index on the order of the dimension
                    If blnChartMode Then
                        ' IndexNumber here is the measure's position in the source control's
                        ' Measures collection, not a position on an axis.
                        .IndexNumber = TolapChart1.Measures.IndexOf(mes)
                    Else
                        .IndexNumber = TolapGrid1.Measures.IndexOf(mes)
                    End If
                End With

                'Add the measure in the list
                'If the Measure is not already in the list then we add it
                If Not colMeasure.dicList.Contains(objViewField.DisplayName) Then
                    colMeasure.dicList.Add(objViewField, objViewField.DisplayName, Nothing, Nothing)
                End If
            End If
        Next


        ' Saving needs at least one hierarchy and one measure. When either list is empty, no
        ' dialog appears and nothing is written.
        If colHierarchy.dicList.Count > 0 And colMeasure.dicList.Count > 0 Then
            'Ask for report name
            If blnSaveAsInFile Then
                ' Save As path: the dialog returns "" when cancelled, and the check further down
                ' then skips the save.
                strReportsPath = Me.ShowSaveReportViewToFile()
            Else
                ' frmReportName is used through its default instance. Its strReportName is read
                ' after ShowDialog, and Dispose then ends that instance, so the next save opens a
                ' fresh dialog.
                frmReportName.ShowDialog()
                strReportName = frmReportName.strReportName
                frmReportName.Dispose()

                ' GetViewsFolder's result is joined without adding a separator, so it must already
                ' end with one. For example, the folder "C:\Views\" and the name "Weekly" give
                ' "C:\Views\Weekly.olapreport".
                strReportsPath = GetViewsFolder() & strReportName & ".olapreport"

                'Delete file if already exists
                If My.Computer.FileSystem.FileExists(strReportsPath) Then
                    ' An existing report with the same name is deleted first, so a plain save
                    ' replaces it without asking. The Save As dialog, by contrast, prompts before
                    ' overwriting.
                    My.Computer.FileSystem.DeleteFile(strReportsPath)
                End If
            End If

            ' An empty path, whether from a cancelled dialog or an unset name, ends the routine
            ' without writing a file.
            If strReportsPath <> "" Then

                'Save the Options with the properties ViewFields for the Hierarchy and the measures
                Call SaveCustomReport(strReportsPath, colHierarchy, colMeasure, blnChartMode)
            End If
        End If

        colHierarchy = Nothing
        colMeasure = Nothing

        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.SaveOLAPViewFile")

    End Sub
    ''' <summary>
    ''' Serializes the two collections into an XML file. Its root element, OSAVIEW, holds a
    ''' DIMENSIONS element with one DIMENSION per hierarchy and a MEASURES element with one MEASURE
    ''' per measure, each containing the text produced by cViewField.ToText. OpenCustomReport reads
    ''' the same structure back with FromText, so any change to the element names must be made on
    ''' both sides.
    ''' </summary>
    Public Sub SaveCustomReport(ByVal strFullReportPath As String, ByRef colHierarchy As cViewFields, ByRef colMeasure As cViewFields, ByVal blnChartMode As Boolean)
        Dim xDoc As New Xml.XmlDocument
        Dim root As Xml.XmlElement
        Dim attr As Xml.XmlAttribute
        Dim attrBis As Xml.XmlAttribute
        Dim attrTer As Xml.XmlAttribute

        Dim itemXml As Xml.XmlNode
        Dim objViewField As cViewField
        Dim objItem As Object


        Dim strContentHierarchy As String = ""
        ' An empty path returns at once, before any XML is built or any file is touched.
        If strFullReportPath = "" Then Exit Sub
        On Error GoTo L0
        'Procedure to save document options using XML
        'Return the list of hierarchy
        'colHierarchy items are of type cViewField
        xDoc.AppendChild(xDoc.CreateProcessingInstruction("xml", "version=""1.0"""))

        ' The root element is OSAVIEW. The namespace and schema-location values set next are
        ' written onto it through SetAttribute.
        root = xDoc.CreateElement("OSAVIEW")
        attr = xDoc.CreateAttribute("xmlns")
        attrBis = xDoc.CreateAttribute("xmlns:xsi")
        attrTer = xDoc.CreateAttribute("xsi:schemaLocation")


        ' These attribute values are stored in the file but play no part in reading it back,
        ' because OpenCustomReport finds elements by tag name only.
        root.SetAttribute("xmlns", "http://www.peldenor.com/xml")
        root.SetAttribute("xmlns:xsi", "http://www.w3.org/2001/XMLSchema-instance")
        root.SetAttribute("xsi:schemaLocation", "http://www.peldenor.com/xml/SCOREPORTS.xsd")

        xDoc.AppendChild(root)

        'Save Dimensions

        If colHierarchy.dicList.Count > 0 Then
            'List Dimensions
            root = xDoc.CreateElement("DIMENSIONS")
            For Each objItem In colHierarchy.dicList
                objViewField = CType(objItem, cViewField)
                If Not (objViewField Is Nothing) Then
                    ' The DIMENSION elements are built under a detached DIMENSIONS element. Once
                    ' all children exist, a deep copy of it is added under the document root, and
                    ' entries that are Nothing are skipped rather than written empty.
                    itemXml = root.AppendChild(xDoc.CreateElement("DIMENSION"))
                    itemXml.InnerText = objViewField.ToText()
                End If
            Next

            'Add the node to the document
            xDoc.DocumentElement.AppendChild(root.CloneNode(True))

        End If


        'Save infos for the Measures

        If colMeasure.dicList.Count > 0 Then
            'List Measure
            root = xDoc.CreateElement("MEASURES")

            ' MEASURE elements follow the same pattern: they are built under a detached MEASURES
            ' element, which is then deep-copied under the root.
            For Each objItem In colMeasure.dicList
                objViewField = CType(objItem, cViewField)
                If Not (objViewField Is Nothing) Then
                    itemXml = root.AppendChild(xDoc.CreateElement("MEASURE"))
                    itemXml.InnerText = objViewField.ToText()
                End If
            Next

            'Add the node to the document
            xDoc.DocumentElement.AppendChild(root.CloneNode(True))

        End If

        'Save File
        xDoc.Save(strFullReportPath)


        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.SaveCustomReport")
    End Sub
#End Region

    ''' <summary>
    ''' The Exit menu runs the explicit shutdown in SubEnd rather than just closing the form.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Call SubEnd()
    End Sub
    ''' <summary>
    ''' Shuts the form down in sequence. It releases the default instances of the helper dialogs,
    ''' empties both controls and their structure trees, and detaches the cube's data source. It
    ''' then disposes the grid, the chart, the cube and finally the form itself. Errors are ignored
    ''' throughout, so one failing step does not stop the later ones.
    ''' </summary>
    Private Sub SubEnd()
        On Error Resume Next
        ' Assigning Nothing to a default form instance disposes that instance, so each dialog is
        ' started fresh if it is opened again.
        If Not (frmErrorReport Is Nothing) Then
            frmErrorReport = Nothing
        End If

        If Not (frmReportName Is Nothing) Then
            frmReportName = Nothing
        End If

        If Not (frmViews Is Nothing) Then
            frmViews = Nothing
        End If

        'Reset objets to empty in case of memory leak issues.
        Call ResetGrid()
        Call ResetChart()
        ' The structure trees are cleared and the DataTable is detached before any control is
        ' disposed.
        TolapChart1.CubeStructureTree.Nodes.Clear()
        TolapGrid1.CubeStructureTree.Nodes.Clear()
        TolapCube1.DataSource = Nothing

        ' The grid and chart are disposed before the cube they reference.
        TolapGrid1.Dispose()
        TolapChart1.Dispose()
        TolapCube1.Dispose()
        ' Disposing the form itself comes last, after every control it owns has been released.
        Me.Dispose()
        MyBase.Finalize()
        Err.Clear()
    End Sub
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The layout is skipped while minimized, so the tab control is not sized from the
        ' minimized window's dimensions.
        If Me.WindowState <> FormWindowState.Minimized Then
            On Error Resume Next
            'resize tab control
            Me.tcOLAP.Top = Me.tsOLAP.Top + Me.tsOLAP.Height
            Me.tcOLAP.Left = 0
            Me.tcOLAP.Width = Me.Width - 6
            ' The tab control fills the area below the tool strip, with fixed allowances
            ' subtracted. For example, a form 1000 by 700 with the strip at top 0 and 25 high
            ' gives a tab control 994 wide and 700 - 0 - 25 - 32 = 643 high.
            Me.tcOLAP.Height = Me.Height - Me.tsOLAP.Top - Me.tsOLAP.Height - 32
            Err.Clear()
        End If
    End Sub
    Private Sub OpenOLAPViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenOLAPViewToolStripMenuItem.Click
        Call OpenOLAPViewFile()
    End Sub
    Private Sub tsOpenView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsOpenView.Click
        Call OpenOLAPViewFile()
    End Sub
    ''' <summary>
    ''' A plain save asks only for a report name and stores the file in the views folder.
    ''' </summary>
    Private Sub SaveOLAPViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveOLAPViewToolStripMenuItem.Click
        Call SaveOLAPViewFile(False)
    End Sub
    ''' <summary>
    ''' Save As lets the user choose any path through a file dialog.
    ''' </summary>
    Private Sub SaveOLAPViewAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveOLAPViewAsToolStripMenuItem.Click
        Call SaveOLAPViewFile(True)
    End Sub
    ''' <summary>
    ''' Clears the layouts of both controls but keeps the cube loaded.
    ''' </summary>
    Private Sub EmptyChartGridToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmptyChartGridToolStripMenuItem.Click
        Call EmptyGridChartReset()
    End Sub
    Private Sub tsSaveView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSaveView.Click
        Call SaveOLAPViewFile(False)
    End Sub
    ''' <summary>
    ''' The menu item and the toolbar button both copy the active tab's layout into the other
    ''' control.
    ''' </summary>
    Private Sub SynchronizeChartGridToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SynchronizeChartGridToolStripMenuItem.Click
        Call SynchronizeView()
    End Sub
    Private Sub tsSyncChartGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSyncChartGrid.Click
        Call SynchronizeView()
    End Sub
    ''' <summary>
    ''' Empties both controls, detaches the DataTable and deactivates the cube. The controls stay
    ''' attached to the inactive cube until a database or an offline cube file is loaded again.
    ''' </summary>
    Private Sub CloseCubeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCubeToolStripMenuItem.Click
        On Error Resume Next
        Call ResetGrid()
        Call ResetChart()
        ' Detaching the DataTable before deactivating means the cube no longer refers to the
        ' previous table's rows.
        TolapCube1.DataSource = Nothing
        TolapCube1.Active = False
        Err.Clear()
    End Sub

#Region "OLAP VIEW GENERAL PROCEDURES"
    ''' <summary>
    ''' Lets the user pick a saved view in frmViews, reads ViewFieldPath before releasing the
    ''' dialog's default instance, and replays the chosen file through OpenCustomReport.
    ''' </summary>
    Private Sub OpenOLAPViewFile()
        On Error GoTo L0
        Dim strReportPath As String = ""


        ' The dialog is modal, so ViewFieldPath is read only after the user has finished with it.
        ' An empty path, as when no view was chosen, leads to no action.
        frmViews.ShowDialog()
        strReportPath = frmViews.ViewFieldPath
        frmViews = Nothing

        If strReportPath <> "" Then
            Call OpenCustomReport(strReportPath)
        End If
        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.OpenOLAPViewFile")
    End Sub
    ''' <summary>
    ''' Records the active control's layout exactly as SaveOLAPViewFile does, then replays it into
    ''' the other control and switches to that tab. From the chart it fills the grid; from the grid
    ''' it fills the chart. Because blnChartMode is passed through, the axes are swapped in both
    ''' directions: a grid with Case Type on its columns yields a chart with Case Type on its rows.
    ''' </summary>
    Private Sub SynchronizeView()
        'This Procedure copies the View of the active Chart or Grid to the other one

        'cViewField
        'DisplayName: Display Name in Chart or Grid Hierarchy
        'IsColumnField: True if it is a dimension it is a column field
        '               True for for a measure, it means if it has been displayed as a row measure or a Column Measure
        'IndexNumber:   Indicate the position of the field in the axe between all the fields



        Dim colHierarchy As New cViewFields
        Dim colMeasure As New cViewFields

        Dim objViewField As cViewField


        Dim dims As TDimensions = Nothing
        Dim meas As TMeasures = Nothing

        Dim blnChartMode As Boolean

        blnChartMode = False

        On Error GoTo L0

        'Check if the active tab is Grid or Chart => Set the Source 
        If tcOLAP.SelectedTab.Text = "Chart" Then
            ' blnChartMode is set to match the source control; it later decides which replay
            ' routine runs and how the axes are swapped.
            dims = TolapChart1.Dimensions
            meas = TolapChart1.Measures
            blnChartMode = True
        ElseIf tcOLAP.SelectedTab.Text = "Grid" Then
            dims = TolapGrid1.Dimensions
            meas = TolapGrid1.Measures
            blnChartMode = False
        End If

        'Loop through dimensions and Hierarchy

        'For Each Active HIERARCHY dropped on the grid or chart
        'Check its Name 
        'Which axe it is on in the CHART/Grid
        'The Position on the CHART/Grid
        Dim [dim] As TDimension
        Dim hie As THierarchy
        Dim mes As TMeasure
        Dim measPos As Integer

        ' Only hierarchies whose State is neither Empty nor Self are captured, the same filter
        ' that SaveOLAPViewFile uses.
        For Each [dim] In dims
            For Each hie In [dim].Hierarchies
                'Add non empty hierarchy in the list
                'Loop in Rows and Columns

                If Not (hie.State = THierarchyState.Empty) And Not (hie.State = THierarchyState.Self) Then


                    objViewField = New cViewField

                    With objViewField
                        'Add Dimension Informatio
                        .DisplayName = hie.DisplayName
                        ' This is the same axis capture as SaveOLAPViewFile. The IndexNumber taken
                        ' here is the position at which ShowReportGridDynamic reinserts the
                        ' hierarchy.
                        If [dim].Grid.AxesLayout.ColumnAxis.Contains(hie) Then
                            .IsColumnField = True
                            .IndexNumber = [dim].Grid.AxesLayout.ColumnAxis.IndexOf(hie)
                        ElseIf [dim].Grid.AxesLayout.RowAxis.Contains(hie) Then
                            .IsColumnField = False
                            .IndexNumber = [dim].Grid.AxesLayout.RowAxis.IndexOf(hie)
                        End If
                    End With

                    'If the hierarchy is not already in the colHierarchy list then add it
                    If Not colHierarchy.dicList.Contains(objViewField.DisplayName) Then
                        colHierarchy.dicList.Add(objViewField, objViewField.DisplayName, Nothing, Nothing)
                    End If
                End If
            Next
        Next

        'Save the Measure List
        For Each mes In meas
            ' Only active measures are carried over, each keyed by display name so that the other
            ' control can find its own copy in the shared cube.
            If (mes.IsActive) Then
                'Check the Measure Position True for Column False for Row

                measPos = (mes.Grid.AxesLayout.MeasurePosition)

                objViewField = New cViewField

                With objViewField
                    'Add Dimension Informatio
                    .DisplayName = mes.DisplayName
                    .MeasurePosition = measPos
                    ' Hidden active measures are flagged with IsColumnField True. When the source
                    ' is the grid, this flag does not affect placement, because the chart replay
                    ' runs with blnChartMode False and puts every measure on the row area.
                    If Not (mes.Visible) Then
                        .IsColumnField = True
                    Else
                        .IsColumnField = False
                    End If

                    'Add an index on the order of the dimension
                    If blnChartMode Then
                        ' The index comes from the source control's own Measures list, matching
                        ' the capture in SaveOLAPViewFile.
                        .IndexNumber = TolapChart1.Measures.IndexOf(mes)
                    Else
                        .IndexNumber = TolapGrid1.Measures.IndexOf(mes)
                    End If
                End With

                'Add the measure in the list
                'If the Measure is not already in the list then we add it
                If Not colMeasure.dicList.Contains(objViewField.DisplayName) Then
                    colMeasure.dicList.Add(objViewField, objViewField.DisplayName, Nothing, Nothing)
                End If
            End If
        Next


        ' Nothing is copied and the tab stays unchanged unless the active control has at least one
        ' placed hierarchy and one active measure.
        If colHierarchy.dicList.Count > 0 And colMeasure.dicList.Count > 0 Then

            If blnChartMode Then
                'Show the View in the grid
                Call ShowReportGridDynamic(colHierarchy, colMeasure, blnChartMode)
                ' Tab 0 holds the grid, so the view just built in it is brought to the front.
                tcOLAP.SelectedIndex = 0
            Else
                'Show the View in the Chart
                Call ShowReportChartDynamic(colHierarchy, colMeasure, blnChartMode)
                ' Tab 1 holds the chart, so the freshly built chart is brought to the front.
                tcOLAP.SelectedIndex = 1
            End If

        End If

        colHierarchy = Nothing
        colMeasure = Nothing

        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.SynchronizeView")

    End Sub
    ''' <summary>
    ''' Clears the layouts of both controls while leaving the cube active and loaded, unlike the
    ''' Close Cube command.
    ''' </summary>
    Private Sub EmptyGridChartReset()
        On Error Resume Next
        Call ResetGrid()
        Call ResetChart()
        Err.Clear()
    End Sub
#End Region

    ''' <summary>
    ''' Writes each control's layout with SaveAsXml to a fixed file name in the settings folder;
    ''' OpenUISettings reads the same two names. For example, a settings folder "C:\Settings\" gives
    ''' "C:\Settings\GridUISettings.uinterface". Failures are ignored, so an unwritable folder does
    ''' not interrupt closing.
    ''' </summary>
    Private Sub SaveUISettings()
        On Error Resume Next
        Dim strGridUIPath As String
        Dim strChartUIPath As String

        strGridUIPath = fncClearEndSlash(GetSettingsFolder()) & "\GridUISettings.uinterface"
        strChartUIPath = fncClearEndSlash(GetSettingsFolder()) & "\ChartUISettings.uinterface"

        ' The grid layout is written before the chart layout; an error in the first write is
        ' ignored and the second is still attempted.
        TolapGrid1.SaveAsXml(strGridUIPath)
        TolapChart1.SaveAsXml(strChartUIPath)

        Err.Clear()
    End Sub
    ''' <summary>
    ''' Restores each layout with LoadDockFrom only when its file exists, so a first run keeps the
    ''' designer layout. The grid and the chart are handled independently, so one missing file does
    ''' not affect the other.
    ''' </summary>
    Private Sub OpenUISettings()
        On Error Resume Next
        Dim strGridUIPath As String
        Dim strChartUIPath As String

        strGridUIPath = fncClearEndSlash(GetSettingsFolder()) & "\GridUISettings.uinterface"
        strChartUIPath = fncClearEndSlash(GetSettingsFolder()) & "\ChartUISettings.uinterface"

        ' The existence check avoids a load error on first run. Any other load failure is ignored
        ' by the Resume Next above.
        If My.Computer.FileSystem.FileExists(strGridUIPath) Then
            TolapGrid1.LoadDockFrom(strGridUIPath)
        End If
        If My.Computer.FileSystem.FileExists(strChartUIPath) Then
            TolapChart1.LoadDockFrom(strChartUIPath)
        End If

        Err.Clear()
    End Sub
    ''' <summary>
    ''' The designer call builds all controls, including the cube, grid, chart and dialogs that the
    ''' rest of the form uses.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The toolbar reset button does the same as the Empty Chart/Grid menu item.
    ''' </summary>
    Private Sub tsResetChartGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsResetChartGrid.Click
        Call EmptyGridChartReset()
    End Sub


    ''' <summary>
    ''' The toolbar button and the menu item both open an offline cube file chosen through a dialog.
    ''' </summary>
    Private Sub tsOpenSchema_Click(sender As System.Object, e As System.EventArgs) Handles tsOpenSchema.Click
        Call ShowOpenOfflineCubeFile()
    End Sub

    Private Sub LoadOfflineCubeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LoadOfflineCubeToolStripMenuItem.Click
        Call ShowOpenOfflineCubeFile()
    End Sub

    Private Sub LoadReportViewFromFileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LoadReportViewFromFileToolStripMenuItem.Click
        Call ShowOpenReportViewFromFile()
    End Sub

    ''' <summary>
    ''' Saves the active cube in compressed form.
    ''' </summary>
    Private Sub GenerateOfflineCubeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GenerateOfflineCubeToolStripMenuItem.Click
        Call ShowSaveOfflineCubeToFile()
    End Sub

    ''' <summary>
    ''' Saves the active cube in uncompressed form, using the same file extension as the compressed
    ''' form.
    ''' </summary>
    Private Sub SaveCubeUncompressedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveCubeUncompressedToolStripMenuItem.Click
        Call ShowSaveOfflineCubeToFile(True)
    End Sub

    ''' <summary>
    ''' Saves the loaded cube to a file the user picks, compressed by default or uncompressed when
    ''' blnUnCompressed is True. It returns "" when the cube is inactive or the dialog is cancelled,
    ''' and in those cases nothing is written. Both variants use the .offlinecube extension; only
    ''' the filter caption differs.
    ''' </summary>
    Private Function ShowSaveOfflineCubeToFile(Optional ByVal blnUnCompressed As Boolean = False) As String
        On Error GoTo L0
        ' An inactive cube, meaning none was loaded or it has been closed, is not saved at all.
        If TolapCube1.Active = False Then Return ""

        Dim strFilePath As String = ""

        With Me.SaveFileDialog1
            If blnUnCompressed Then
                .Filter = "Offline Uncompressed Cube file (*.offlinecube)|*.offlinecube"
            Else
                .Filter = "Offline Compressed Cube file (*.offlinecube)|*.offlinecube"
            End If

            ' The dialog prompts before an existing file is replaced.
            .FilterIndex = 0
            .OverwritePrompt = True
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                strFilePath = .FileName
            End If
        End With

        ' The return value is set before the save, so it holds the chosen path even if
        ' SaveCompressed or SaveUncompressed then fails.
        ShowSaveOfflineCubeToFile = strFilePath

        If strFilePath <> "" Then
            If blnUnCompressed = False Then
                Me.TolapCube1.SaveCompressed(strFilePath)
            Else
                Me.TolapCube1.SaveUncompressed(strFilePath)
            End If

        End If
        Exit Function
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.ShowSaveOfflineCubeToFile")
    End Function

    ''' <summary>
    ''' Loads a cube file, taken from strCubeFilePath or, when that is empty, from an open dialog,
    ''' and reattaches the grid and chart to it. Returns True only when the file exists and the
    ''' whole reload sequence runs without error; a cancelled dialog or a missing file returns
    ''' False.
    ''' </summary>
    Private Function ShowOpenOfflineCubeFile(Optional ByVal strCubeFilePath As String = "") As Boolean
        On Error GoTo L0

        Dim strFilePath As String = ""
        ' A caller-supplied path bypasses the dialog entirely and is used as given, subject to the
        ' existence check below.
        If strCubeFilePath = "" Then

            With Me.OpenFileDialog1
                .Filter = "Offline Cube file (*.offlinecube)|*.offlinecube"
                .FilterIndex = 0
                .Multiselect = False
                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    strFilePath = .FileName
                End If
            End With
        Else
            strFilePath = strCubeFilePath
        End If

        ShowOpenOfflineCubeFile = False

        If strFilePath <> "" Then
            If My.Computer.FileSystem.FileExists(strFilePath) Then
                ' The controls are emptied and the cube deactivated before Load replaces its
                ' structure.
                Call Me.ResetGrid()
                Call Me.ResetChart()
                Me.TolapCube1.Active = False
                ' Load takes the place of subLoadDB here: the cube's structure comes from the file
                ' instead of from tblCases.
                Me.TolapCube1.Load(strFilePath)
                Me.TolapCube1.Active = True
                Me.TolapGrid1.Cube = Me.TolapCube1
                Me.TolapGrid1.Refresh()
                Me.TolapChart1.Cube = Me.TolapCube1
                Me.TolapChart1.Refresh()
                ' Both controls are reassigned to the cube and refreshed before True is returned,
                ' so they show the hierarchies and measures just loaded.
                ShowOpenOfflineCubeFile = True
            End If
        End If
        Exit Function
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.ShowOpenOfflineCubeFile")
    End Function

    ''' <summary>
    ''' Lets the user pick any .olapreport file, not only one in the views folder, and replays it
    ''' through OpenCustomReport.
    ''' </summary>
    Private Sub ShowOpenReportViewFromFile()
        On Error GoTo L0
        Dim strFilePath As String = ""
        With Me.OpenFileDialog1
            .Filter = "OLAP Report View (*.olapreport)|*.olapreport"
            .FilterIndex = 0
            .Multiselect = False
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                strFilePath = .FileName
            End If
        End With


        ' Nothing happens unless the dialog returned a path that still exists on disk.
        If strFilePath <> "" Then
            If My.Computer.FileSystem.FileExists(strFilePath) Then
                Call Me.OpenCustomReport(strFilePath)
            End If
        End If
        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.ShowOpenReportViewFromFile")
    End Sub
    ''' <summary>
    ''' Returns the chosen path, or "" when the dialog is cancelled, which the caller treats as no
    ''' save.
    ''' </summary>
    Private Function ShowSaveReportViewToFile() As String
        'Only for SAVE AS Dialog : ASK USER FOR THE FILE TO SAVE
        On Error GoTo L0
        Dim strFilePath As String = ""
        With SaveFileDialog1
            .Filter = "OLAP Report View (*.olapreport)|*.olapreport"
            .FilterIndex = 0
            .OverwritePrompt = True
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                strFilePath = .FileName
            End If
        End With

        ' The overwrite prompt has already been handled by the dialog, so the caller can write to
        ' this path directly.
        ShowSaveReportViewToFile = strFilePath

        Exit Function
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.ShowSaveReportViewToFile")

    End Function

    ''' <summary>
    ''' Grid and chart export styles live in separate subkeys, GridSettings and ChartSettings, under
    ''' a per-product key in HKEY_CURRENT_USER, so each product code keeps its own styles.
    ''' </summary>
    Private Sub WriteGridSettings(ByVal strFieldName As String, ByVal strValue As String)
        Call mRegistry.WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "Software\PeldeNor\" & strProductCode & "\GridSettings", strFieldName, strValue)
    End Sub
    Private Sub WriteChartSettings(ByVal strFieldName As String, ByVal strValue As String)
        Call mRegistry.WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "Software\PeldeNor\" & strProductCode & "\ChartSettings", strFieldName, strValue)
    End Sub
    ''' <summary>
    ''' A missing value reads back as the default "". Numeric, color and font settings then fail to
    ''' convert and keep their current value under the caller's Resume Next; text settings such as
    ''' Author become empty.
    ''' </summary>
    Private Function ReadGridSettings(ByVal strRegField As String) As Object
        ReadGridSettings = mRegistry.ReadFromRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "Software\PeldeNor\" & strProductCode & "\GridSettings", strRegField, "")
    End Function
    ''' <summary>
    ''' Chart counterpart of ReadGridSettings, with the same "" default for missing values.
    ''' </summary>
    Private Function ReadChartSettings(ByVal strRegField As String) As Object
        ReadChartSettings = mRegistry.ReadFromRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "Software\PeldeNor\" & strProductCode & "\ChartSettings", strRegField, "")
    End Function
    ''' <summary>
    ''' Serializes a font as "family,size in points,style,unit", with the style and unit written as
    ''' integers. For example, 9-point bold Arial measured in points gives "Arial,9,1,3".
    ''' GetFontFromString splits the same four comma-separated parts.
    ''' </summary>
    Private Function FontToString(ByVal oFont As System.Drawing.Font) As String
        ' Convert from a font to a string

        ' Build intStyle value.
        Dim intStyle = CInt(oFont.Style)
        Return oFont.FontFamily.Name & "," & oFont.SizeInPoints & "," & intStyle & "," & oFont.Unit
    End Function
    ''' <summary>
    ''' Rebuilds a font from the four-part string, so the family name must not contain a comma. A
    ''' string with fewer than four parts, such as the empty registry default, raises an index
    ''' error, which the callers ignore.
    ''' </summary>
    Private Function GetFontFromString(ByVal strFontString As String) As System.Drawing.Font
        Dim ArryValue As Object
        Dim font As Font
        ArryValue = Split(strFontString, ",")
        ' The style and unit integers are converted back to FontStyle and GraphicsUnit through the
        ' Font constructor's parameter types.
        font = New System.Drawing.Font(CStr(ArryValue(0)), CSng(ArryValue(1)), CInt(ArryValue(2)), CInt(ArryValue(3)))
        Return font
    End Function
    ''' <summary>
    ''' Copies the OLAPExport settings of both controls into the registry: skin, author, title, page
    ''' options and, for six cell styles, alignment, background, border and text colors and font.
    ''' Enums are written as numeric text, colors as ToArgb integers (opaque black becomes
    ''' "-16777216"), and fonts through FontToString. Errors are ignored, so one failing value does
    ''' not stop the rest.
    ''' </summary>
    Private Sub SaveSettingsToRegistry()
        On Error Resume Next

        'The Local Variable cannot be named the same as the object
        Dim objGrid As TOLAPGrid = TolapGrid1
        Dim objChart As TOLAPChart = TolapChart1

        'Define Options VALUE FOR TOLAP GRID

        WriteGridSettings("Skin", CStr(objGrid.OLAPExport.Skin))
        WriteGridSettings("Author", objGrid.OLAPExport.Options.Author)
        WriteGridSettings("Title", objGrid.OLAPExport.Options.Title)
        WriteGridSettings("PageOrientation", CStr(objGrid.OLAPExport.Options.PageOrientation))
        WriteGridSettings("PageBreakeMode", CStr(objGrid.OLAPExport.Options.PageBreakeMode))
        ' The Boolean is passed without CStr and converted implicitly, so the registry holds
        ' "True" or "False".
        WriteGridSettings("PrintColCaptions", objGrid.OLAPExport.Options.PrintColCaptions)
        WriteGridSettings("PrintRowCaptions", objGrid.OLAPExport.Options.PrintRowCaptions)
        WriteGridSettings("Unit", CStr(objGrid.OLAPExport.Options.Unit))
        WriteGridSettings("CellCaptionView.AlignLine", CStr(objGrid.OLAPExport.Options.CellCaptionView.AlignLine))
        WriteGridSettings("CellCaptionView.AlignText", CStr(objGrid.OLAPExport.Options.CellCaptionView.AlignText))
        ' Colors are stored as signed ARGB integers, so the alpha channel is kept along with the
        ' color.
        WriteGridSettings("CellCaptionView.Background", CStr(objGrid.OLAPExport.Options.CellCaptionView.Background.ToArgb))
        WriteGridSettings("CellCaptionView.BorderColor", CStr(objGrid.OLAPExport.Options.CellCaptionView.BorderColor.ToArgb))
        WriteGridSettings("CellCaptionView.font", FontToString(objGrid.OLAPExport.Options.CellCaptionView.Font))
        WriteGridSettings("CellCaptionView.ForeColor", CStr(objGrid.OLAPExport.Options.CellCaptionView.ForeColor.ToArgb))
        WriteGridSettings("CellDataTotalView.AlignLine", CStr(objGrid.OLAPExport.Options.CellDataTotalView.AlignLine))
        WriteGridSettings("CellDataTotalView.AlignText", CStr(objGrid.OLAPExport.Options.CellDataTotalView.AlignText))
        WriteGridSettings("CellDataTotalView.Background", CStr(objGrid.OLAPExport.Options.CellDataTotalView.Background.ToArgb))
        WriteGridSettings("CellDataTotalView.BorderColor", CStr(objGrid.OLAPExport.Options.CellDataTotalView.BorderColor.ToArgb))
        WriteGridSettings("CellDataTotalView.Font", FontToString(objGrid.OLAPExport.Options.CellDataTotalView.Font))
        WriteGridSettings("CellDataTotalView.ForeColor", CStr(objGrid.OLAPExport.Options.CellDataTotalView.ForeColor.ToArgb))
        WriteGridSettings("CellDataView.AlignLine", CStr(objGrid.OLAPExport.Options.CellDataView.AlignLine))
        WriteGridSettings("CellDataView.AlignText", CStr(objGrid.OLAPExport.Options.CellDataView.AlignText))
        WriteGridSettings("CellDataView.Background", CStr(objGrid.OLAPExport.Options.CellDataView.Background.ToArgb))
        WriteGridSettings("CellDataView.BorderColor", CStr(objGrid.OLAPExport.Options.CellDataView.BorderColor.ToArgb))
        WriteGridSettings("CellDataView.Font", FontToString(objGrid.OLAPExport.Options.CellDataView.Font))
        WriteGridSettings("CellDataView.ForeColor", CStr(objGrid.OLAPExport.Options.CellDataView.ForeColor.ToArgb))
        WriteGridSettings("CellGroupView.AlignLine", CStr(objGrid.OLAPExport.Options.CellGroupView.AlignLine))
        WriteGridSettings("CellGroupView.AlignText", CStr(objGrid.OLAPExport.Options.CellGroupView.AlignText))
        WriteGridSettings("CellGroupView.Background", CStr(objGrid.OLAPExport.Options.CellGroupView.Background.ToArgb))
        WriteGridSettings("CellGroupView.BorderColor", CStr(objGrid.OLAPExport.Options.CellGroupView.BorderColor.ToArgb))
        WriteGridSettings("CellGroupView.Font", FontToString(objGrid.OLAPExport.Options.CellGroupView.Font))
        WriteGridSettings("CellGroupView.ForeColor", CStr(objGrid.OLAPExport.Options.CellGroupView.ForeColor.ToArgb))
        WriteGridSettings("CellMemberTotalView.AlignLine", CStr(objGrid.OLAPExport.Options.CellMemberTotalView.AlignLine))
        WriteGridSettings("CellMemberTotalView.AlignText", CStr(objGrid.OLAPExport.Options.CellMemberTotalView.AlignText))
        WriteGridSettings("CellMemberTotalView.Background", CStr(objGrid.OLAPExport.Options.CellMemberTotalView.Background.ToArgb))
        WriteGridSettings("CellMemberTotalView.BorderColor", CStr(objGrid.OLAPExport.Options.CellMemberTotalView.BorderColor.ToArgb))
        WriteGridSettings("CellMemberTotalView.Font", FontToString(objGrid.OLAPExport.Options.CellMemberTotalView.Font))
        WriteGridSettings("CellMemberTotalView.ForeColor", CStr(objGrid.OLAPExport.Options.CellMemberTotalView.ForeColor.ToArgb))
        WriteGridSettings("CellMemberView.AlignLine", CStr(objGrid.OLAPExport.Options.CellMemberView.AlignLine))
        WriteGridSettings("CellMemberView.AlignText", CStr(objGrid.OLAPExport.Options.CellMemberView.AlignText))
        WriteGridSettings("CellMemberView.Background", CStr(objGrid.OLAPExport.Options.CellMemberView.Background.ToArgb))
        WriteGridSettings("CellMemberView.BorderColor", CStr(objGrid.OLAPExport.Options.CellMemberView.BorderColor.ToArgb))
        WriteGridSettings("CellMemberView.Font", FontToString(objGrid.OLAPExport.Options.CellMemberView.Font))
        WriteGridSettings("CellMemberView.ForeColor", CStr(objGrid.OLAPExport.Options.CellMemberView.ForeColor.ToArgb))

        'Define Options VALUE FOR TOLAP CHART

        WriteChartSettings("Skin", CStr(objChart.OLAPExport.Skin))
        WriteChartSettings("Author", objChart.OLAPExport.Options.Author)
        WriteChartSettings("Title", objChart.OLAPExport.Options.Title)
        WriteChartSettings("PageOrientation", CStr(objChart.OLAPExport.Options.PageOrientation))
        WriteChartSettings("PageBreakeMode", CStr(objChart.OLAPExport.Options.PageBreakeMode))
        WriteChartSettings("PrintColCaptions", objChart.OLAPExport.Options.PrintColCaptions)
        WriteChartSettings("PrintRowCaptions", objChart.OLAPExport.Options.PrintRowCaptions)
        WriteChartSettings("Unit", CStr(objChart.OLAPExport.Options.Unit))
        WriteChartSettings("CellCaptionView.AlignLine", CStr(objChart.OLAPExport.Options.CellCaptionView.AlignLine))
        WriteChartSettings("CellCaptionView.AlignText", CStr(objChart.OLAPExport.Options.CellCaptionView.AlignText))
        WriteChartSettings("CellCaptionView.Background", CStr(objChart.OLAPExport.Options.CellCaptionView.Background.ToArgb))
        WriteChartSettings("CellCaptionView.BorderColor", CStr(objChart.OLAPExport.Options.CellCaptionView.BorderColor.ToArgb))
        WriteChartSettings("CellCaptionView.font", FontToString(objChart.OLAPExport.Options.CellCaptionView.Font))
        WriteChartSettings("CellCaptionView.ForeColor", CStr(objChart.OLAPExport.Options.CellCaptionView.ForeColor.ToArgb))
        WriteChartSettings("CellDataTotalView.AlignLine", CStr(objChart.OLAPExport.Options.CellDataTotalView.AlignLine))
        WriteChartSettings("CellDataTotalView.AlignText", CStr(objChart.OLAPExport.Options.CellDataTotalView.AlignText))
        WriteChartSettings("CellDataTotalView.Background", CStr(objChart.OLAPExport.Options.CellDataTotalView.Background.ToArgb))
        WriteChartSettings("CellDataTotalView.BorderColor", CStr(objChart.OLAPExport.Options.CellDataTotalView.BorderColor.ToArgb))
        WriteChartSettings("CellDataTotalView.Font", FontToString(objChart.OLAPExport.Options.CellDataTotalView.Font))
        WriteChartSettings("CellDataTotalView.ForeColor", CStr(objChart.OLAPExport.Options.CellDataTotalView.ForeColor.ToArgb))
        WriteChartSettings("CellDataView.AlignLine", CStr(objChart.OLAPExport.Options.CellDataView.AlignLine))
        WriteChartSettings("CellDataView.AlignText", CStr(objChart.OLAPExport.Options.CellDataView.AlignText))
        WriteChartSettings("CellDataView.Background", CStr(objChart.OLAPExport.Options.CellDataView.Background.ToArgb))
        WriteChartSettings("CellDataView.BorderColor", CStr(objChart.OLAPExport.Options.CellDataView.BorderColor.ToArgb))
        WriteChartSettings("CellDataView.Font", FontToString(objChart.OLAPExport.Options.CellDataView.Font))
        WriteChartSettings("CellDataView.ForeColor", CStr(objChart.OLAPExport.Options.CellDataView.ForeColor.ToArgb))
        WriteChartSettings("CellGroupView.AlignLine", CStr(objChart.OLAPExport.Options.CellGroupView.AlignLine))
        WriteChartSettings("CellGroupView.AlignText", CStr(objChart.OLAPExport.Options.CellGroupView.AlignText))
        WriteChartSettings("CellGroupView.Background", CStr(objChart.OLAPExport.Options.CellGroupView.Background.ToArgb))
        WriteChartSettings("CellGroupView.BorderColor", CStr(objChart.OLAPExport.Options.CellGroupView.BorderColor.ToArgb))
        WriteChartSettings("CellGroupView.Font", FontToString(objChart.OLAPExport.Options.CellGroupView.Font))
        WriteChartSettings("CellGroupView.ForeColor", CStr(objChart.OLAPExport.Options.CellGroupView.ForeColor.ToArgb))
        WriteChartSettings("CellMemberTotalView.AlignLine", CStr(objChart.OLAPExport.Options.CellMemberTotalView.AlignLine))
        WriteChartSettings("CellMemberTotalView.AlignText", CStr(objChart.OLAPExport.Options.CellMemberTotalView.AlignText))
        WriteChartSettings("CellMemberTotalView.Background", CStr(objChart.OLAPExport.Options.CellMemberTotalView.Background.ToArgb))
        WriteChartSettings("CellMemberTotalView.BorderColor", CStr(objChart.OLAPExport.Options.CellMemberTotalView.BorderColor.ToArgb))
        WriteChartSettings("CellMemberTotalView.Font", FontToString(objChart.OLAPExport.Options.CellMemberTotalView.Font))
        WriteChartSettings("CellMemberTotalView.ForeColor", CStr(objChart.OLAPExport.Options.CellMemberTotalView.ForeColor.ToArgb))
        WriteChartSettings("CellMemberView.AlignLine", CStr(objChart.OLAPExport.Options.CellMemberView.AlignLine))
        WriteChartSettings("CellMemberView.AlignText", CStr(objChart.OLAPExport.Options.CellMemberView.AlignText))
        WriteChartSettings("CellMemberView.Background", CStr(objChart.OLAPExport.Options.CellMemberView.Background.ToArgb))
        WriteChartSettings("CellMemberView.BorderColor", CStr(objChart.OLAPExport.Options.CellMemberView.BorderColor.ToArgb))
        WriteChartSettings("CellMemberView.Font", FontToString(objChart.OLAPExport.Options.CellMemberView.Font))
        WriteChartSettings("CellMemberView.ForeColor", CStr(objChart.OLAPExport.Options.CellMemberView.ForeColor.ToArgb))

        Err.Clear()
    End Sub
    ''' <summary>
    ''' Applies the stored export settings to both controls. On first run the GridSettings key does
    ''' not exist, so the current control values are written first and then read straight back,
    ''' leaving the controls unchanged. Only the grid key is tested; the chart key is written in the
    ''' same call.
    ''' </summary>
    Private Sub ReadSettingsFromRegistry()
        On Error Resume Next

        ' Seeding the registry here means the reads below always find values after the first run,
        ' even if the form never closed normally.
        If mRegistry.KeyExists(Microsoft.Win32.RegistryHive.CurrentUser, "Software\PeldeNor\" & strProductCode & "\GridSettings") = False Then
            'Key Doesn't exist
            Call SaveSettingsToRegistry()
        End If

        ' Every assignment below is independent under Resume Next: a value that is missing or
        ' fails to convert leaves only that one property as it was.
        Dim objGrid As TOLAPGrid = TolapGrid1
        Dim objChart As TOLAPChart = TolapChart1

        'LOAD GRID VIEW PROPERTIES

        With objGrid

            .OLAPExport.Skin = ReadGridSettings("Skin")
            .OLAPExport.Options.Author = ReadGridSettings("Author")
            .OLAPExport.Options.Title = ReadGridSettings("Title")
            ' Enum properties take the stored numeric text back through implicit conversion, so
            ' "1" becomes the member whose value is 1.
            .OLAPExport.Options.PageOrientation = ReadGridSettings("PageOrientation")
            .OLAPExport.Options.PageBreakeMode = ReadGridSettings("PageBreakeMode")
            .OLAPExport.Options.PrintColCaptions = ReadGridSettings("PrintColCaptions")
            .OLAPExport.Options.PrintRowCaptions = ReadGridSettings("PrintRowCaptions")
            .OLAPExport.Options.Unit = ReadGridSettings("Unit")
            .OLAPExport.Options.CellCaptionView.AlignLine = ReadGridSettings("CellCaptionView.AlignLine")
            .OLAPExport.Options.CellCaptionView.AlignText = ReadGridSettings("CellCaptionView.AlignText")
            ' Colors come back through Color.FromArgb from the stored integer text, so "-16777216"
            ' restores opaque black.
            .OLAPExport.Options.CellCaptionView.Background = Drawing.Color.FromArgb(ReadGridSettings("CellCaptionView.Background"))
            .OLAPExport.Options.CellCaptionView.BorderColor = Drawing.Color.FromArgb(ReadGridSettings("CellCaptionView.BorderColor"))
            ' The font string goes through GetFontFromString; a malformed or empty string leaves
            ' the existing font in place.
            .OLAPExport.Options.CellCaptionView.Font = GetFontFromString(ReadGridSettings("CellCaptionView.font"))
            .OLAPExport.Options.CellCaptionView.ForeColor = Drawing.Color.FromArgb(ReadGridSettings("CellCaptionView.ForeColor"))
            .OLAPExport.Options.CellDataTotalView.AlignLine = ReadGridSettings("CellDataTotalView.AlignLine")
            .OLAPExport.Options.CellDataTotalView.AlignText = ReadGridSettings("CellDataTotalView.AlignText")
            .OLAPExport.Options.CellDataTotalView.Background = Drawing.Color.FromArgb(ReadGridSettings("CellDataTotalView.Background"))
            .OLAPExport.Options.CellDataTotalView.BorderColor = Drawing.Color.FromArgb(ReadGridSettings("CellDataTotalView.BorderColor"))
            .OLAPExport.Options.CellDataTotalView.Font = GetFontFromString(ReadGridSettings("CellDataTotalView.Font"))
            .OLAPExport.Options.CellDataTotalView.ForeColor = Drawing.Color.FromArgb(ReadGridSettings("CellDataTotalView.ForeColor"))
            .OLAPExport.Options.CellDataView.AlignLine = ReadGridSettings("CellDataView.AlignLine")
            .OLAPExport.Options.CellDataView.AlignText = ReadGridSettings("CellDataView.AlignText")
            .OLAPExport.Options.CellDataView.Background = Drawing.Color.FromArgb(ReadGridSettings("CellDataView.Background"))
            .OLAPExport.Options.CellDataView.BorderColor = Drawing.Color.FromArgb(ReadGridSettings("CellDataView.BorderColor"))
            .OLAPExport.Options.CellDataView.Font = GetFontFromString(ReadGridSettings("CellDataView.Font"))
            .OLAPExport.Options.CellDataView.ForeColor = Drawing.Color.FromArgb(ReadGridSettings("CellDataView.ForeColor"))
            .OLAPExport.Options.CellGroupView.AlignLine = ReadGridSettings("CellGroupView.AlignLine")
            .OLAPExport.Options.CellGroupView.AlignText = ReadGridSettings("CellGroupView.AlignText")
            .OLAPExport.Options.CellGroupView.Background = Drawing.Color.FromArgb(ReadGridSettings("CellGroupView.Background"))
            .OLAPExport.Options.CellGroupView.BorderColor = Drawing.Color.FromArgb(ReadGridSettings("CellGroupView.BorderColor"))
            .OLAPExport.Options.CellGroupView.Font = GetFontFromString(ReadGridSettings("CellGroupView.Font"))
            .OLAPExport.Options.CellGroupView.ForeColor = Drawing.Color.FromArgb(ReadGridSettings("CellGroupView.ForeColor"))
            .OLAPExport.Options.CellMemberTotalView.AlignLine = ReadGridSettings("CellMemberTotalView.AlignLine")
            .OLAPExport.Options.CellMemberTotalView.AlignText = ReadGridSettings("CellMemberTotalView.AlignText")
            .OLAPExport.Options.CellMemberTotalView.Background = Drawing.Color.FromArgb(ReadGridSettings("CellMemberTotalView.Background"))
            .OLAPExport.Options.CellMemberTotalView.BorderColor = Drawing.Color.FromArgb(ReadGridSettings("CellMemberTotalView.BorderColor"))
            .OLAPExport.Options.CellMemberTotalView.Font = GetFontFromString(ReadGridSettings("CellMemberTotalView.Font"))
            .OLAPExport.Options.CellMemberTotalView.ForeColor = Drawing.Color.FromArgb(ReadGridSettings("CellMemberTotalView.ForeColor"))
            .OLAPExport.Options.CellMemberView.AlignLine = ReadGridSettings("CellMemberView.AlignLine")
            .OLAPExport.Options.CellMemberView.AlignText = ReadGridSettings("CellMemberView.AlignText")
            .OLAPExport.Options.CellMemberView.Background = Drawing.Color.FromArgb(ReadGridSettings("CellMemberView.Background"))
            .OLAPExport.Options.CellMemberView.BorderColor = Drawing.Color.FromArgb(ReadGridSettings("CellMemberView.BorderColor"))
            .OLAPExport.Options.CellMemberView.Font = GetFontFromString(ReadGridSettings("CellMemberView.Font"))
            .OLAPExport.Options.CellMemberView.ForeColor = Drawing.Color.FromArgb(ReadGridSettings("CellMemberView.ForeColor"))
        End With


        'LOAD CHART RPROPERTIES

        With objChart
            ' The chart block mirrors the grid block, reading from ChartSettings and applying the
            ' same conversions.
            .OLAPExport.Skin = ReadChartSettings("Skin")
            .OLAPExport.Options.Author = ReadChartSettings("Author")
            .OLAPExport.Options.Title = ReadChartSettings("Title")
            .OLAPExport.Options.PageOrientation = ReadChartSettings("PageOrientation")
            .OLAPExport.Options.PageBreakeMode = ReadChartSettings("PageBreakeMode")
            .OLAPExport.Options.PrintColCaptions = ReadChartSettings("PrintColCaptions")
            .OLAPExport.Options.PrintRowCaptions = ReadChartSettings("PrintRowCaptions")
            .OLAPExport.Options.Unit = ReadChartSettings("Unit")
            .OLAPExport.Options.CellCaptionView.AlignLine = ReadChartSettings("CellCaptionView.AlignLine")
            .OLAPExport.Options.CellCaptionView.AlignText = ReadChartSettings("CellCaptionView.AlignText")
            .OLAPExport.Options.CellCaptionView.Background = Drawing.Color.FromArgb(ReadChartSettings("CellCaptionView.Background"))
            .OLAPExport.Options.CellCaptionView.BorderColor = Drawing.Color.FromArgb(ReadChartSettings("CellCaptionView.BorderColor"))
            .OLAPExport.Options.CellCaptionView.Font = GetFontFromString(ReadChartSettings("CellCaptionView.font"))
            .OLAPExport.Options.CellCaptionView.ForeColor = Drawing.Color.FromArgb(ReadChartSettings("CellCaptionView.ForeColor"))
            .OLAPExport.Options.CellDataTotalView.AlignLine = ReadChartSettings("CellDataTotalView.AlignLine")
            .OLAPExport.Options.CellDataTotalView.AlignText = ReadChartSettings("CellDataTotalView.AlignText")
            .OLAPExport.Options.CellDataTotalView.Background = Drawing.Color.FromArgb(ReadChartSettings("CellDataTotalView.Background"))
            .OLAPExport.Options.CellDataTotalView.BorderColor = Drawing.Color.FromArgb(ReadChartSettings("CellDataTotalView.BorderColor"))
            .OLAPExport.Options.CellDataTotalView.Font = GetFontFromString(ReadChartSettings("CellDataTotalView.Font"))
            .OLAPExport.Options.CellDataTotalView.ForeColor = Drawing.Color.FromArgb(ReadChartSettings("CellDataTotalView.ForeColor"))
            .OLAPExport.Options.CellDataView.AlignLine = ReadChartSettings("CellDataView.AlignLine")
            .OLAPExport.Options.CellDataView.AlignText = ReadChartSettings("CellDataView.AlignText")
            .OLAPExport.Options.CellDataView.Background = Drawing.Color.FromArgb(ReadChartSettings("CellDataView.Background"))
            .OLAPExport.Options.CellDataView.BorderColor = Drawing.Color.FromArgb(ReadChartSettings("CellDataView.BorderColor"))
            .OLAPExport.Options.CellDataView.Font = GetFontFromString(ReadChartSettings("CellDataView.Font"))
            .OLAPExport.Options.CellDataView.ForeColor = Drawing.Color.FromArgb(ReadChartSettings("CellDataView.ForeColor"))
            .OLAPExport.Options.CellGroupView.AlignLine = ReadChartSettings("CellGroupView.AlignLine")
            .OLAPExport.Options.CellGroupView.AlignText = ReadChartSettings("CellGroupView.AlignText")
            .OLAPExport.Options.CellGroupView.Background = Drawing.Color.FromArgb(ReadChartSettings("CellGroupView.Background"))
            .OLAPExport.Options.CellGroupView.BorderColor = Drawing.Color.FromArgb(ReadChartSettings("CellGroupView.BorderColor"))
            .OLAPExport.Options.CellGroupView.Font = GetFontFromString(ReadChartSettings("CellGroupView.Font"))
            .OLAPExport.Options.CellGroupView.ForeColor = Drawing.Color.FromArgb(ReadChartSettings("CellGroupView.ForeColor"))
            .OLAPExport.Options.CellMemberTotalView.AlignLine = ReadChartSettings("CellMemberTotalView.AlignLine")
            .OLAPExport.Options.CellMemberTotalView.AlignText = ReadChartSettings("CellMemberTotalView.AlignText")
            .OLAPExport.Options.CellMemberTotalView.Background = Drawing.Color.FromArgb(ReadChartSettings("CellMemberTotalView.Background"))
            .OLAPExport.Options.CellMemberTotalView.BorderColor = Drawing.Color.FromArgb(ReadChartSettings("CellMemberTotalView.BorderColor"))
            .OLAPExport.Options.CellMemberTotalView.Font = GetFontFromString(ReadChartSettings("CellMemberTotalView.Font"))
            .OLAPExport.Options.CellMemberTotalView.ForeColor = Drawing.Color.FromArgb(ReadChartSettings("CellMemberTotalView.ForeColor"))
            .OLAPExport.Options.CellMemberView.AlignLine = ReadChartSettings("CellMemberView.AlignLine")
            .OLAPExport.Options.CellMemberView.AlignText = ReadChartSettings("CellMemberView.AlignText")
            .OLAPExport.Options.CellMemberView.Background = Drawing.Color.FromArgb(ReadChartSettings("CellMemberView.Background"))
            .OLAPExport.Options.CellMemberView.BorderColor = Drawing.Color.FromArgb(ReadChartSettings("CellMemberView.BorderColor"))
            .OLAPExport.Options.CellMemberView.Font = GetFontFromString(ReadChartSettings("CellMemberView.Font"))
            .OLAPExport.Options.CellMemberView.ForeColor = Drawing.Color.FromArgb(ReadChartSettings("CellMemberView.ForeColor"))
        End With
        Err.Clear()
    End Sub

    'Predefined views
    Public Sub subGridreports(ByVal strKey As String)
        On Error GoTo L0
        ' Maps a predefined-view key from frmPredefinedViews to one grid layout and one chart
        ' layout, each built from at most two hierarchies and one measure, all found by display
        ' name. An unknown key matches no Case and changes nothing. The grid call always treats
        ' its first name as the column field and its second as the row field, so "Assets1" puts
        ' Case Type on the grid's columns and Asset by Type on its rows.
        Select Case strKey

            ' Grid and chart Reports > Assets
            Case "Assets1"
                'Time spend (hrs) / Time spent (mins) / Average Time spent (hrs) / Average Time spent (mins) / Cases / Costs for Asset and Type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Asset by Type", "Time Spent (hrs)", False)
                ' The chart call usually swaps the two names and passes True, which puts the
                ' measure on the chart's row area. Here Asset by Type becomes the chart's column
                ' field and Case Type its row field.
                Call ShowReportChart2Dimensions1Measure("Asset by Type", "Case Type", "Time Spent (hrs)", True)

            Case "Assets2"
                'Time spend (hrs) / Time spent (mins) / Average Time spent (hrs) / Average Time spent (mins) / Cases / Costs for Asset and Type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Asset by Type", "Time Spent (mins)", False)
                Call ShowReportChart2Dimensions1Measure("Asset by Type", "Case Type", "Time Spent (mins)", True)

            Case "Assets3"
                'Time spend (hrs) / Time spent (mins) / Average Time spent (hrs) / Average Time spent (mins) / Cases / Costs for Asset and Type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Asset by Type", "Average Time Spent (hrs)", False)
                Call ShowReportChart2Dimensions1Measure("Asset by Type", "Case Type", "Average Time Spent (hrs)", True)

            Case "Assets4"
                'Time spend (hrs) / Time spent (mins) / Average Time spent (hrs) / Average Time spent (mins) / Cases / Costs for Asset and Type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Asset by Type", "Average Time Spent (mins)", False)
                Call ShowReportChart2Dimensions1Measure("Asset by Type", "Case Type", "Average Time Spent (mins)", True)

            Case "Assets5"
                'Time spend (hrs) / Time spent (mins) / Average Time spent (hrs) / Average Time spent (mins) / Cases / Costs for Asset and Type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Asset by Type", "Cases", False)
                Call ShowReportChart2Dimensions1Measure("Asset by Type", "Case Type", "Cases", True)

            Case "Assets6"
                'Time spend (hrs) / Time spent (mins) / Average Time spent (hrs) / Average Time spent (mins) / Cases / Costs for Asset and Type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Asset by Type", "Cost", False)
                Call ShowReportChart2Dimensions1Measure("Asset by Type", "Case Type", "Cost", True)

                'Grid and chart Reports > Cases ------
            Case "Cases1"
                'Cases for Case Type and Origin
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Origin", "Cases", False)
                Call ShowReportChart2Dimensions1Measure("Origin", "Case Type", "Cases", True)

            Case "Cases2"
                'Time Spent (hrs) for Case Type and Origin
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Origin", "Time Spent (hrs)", False)
                Call ShowReportChart2Dimensions1Measure("Origin", "Case Type", "Time Spent (hrs)", True)

            Case "Cases3"
                'Cases for Created By and Case Type 
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Created By", "Cases", False)
                Call ShowReportChart2Dimensions1Measure("Created By", "Case Type", "Cases", True)

            Case "Cases4"
                'Cases for Case Type (grids and charts) Cases
                Call ShowReportGrid2Dimensions1Measure("", "Case Type", "Cases", False)
                Call ShowReportChart2Dimensions1Measure("Case Type", "", "Cases", True)

            Case "Cases5"
                'Cases for Problem Status  
                Call ShowReportGrid2Dimensions1Measure("", "Problem Status", "Cases", False)
                ' Problem Status is the lone dimension here, on the grid's rows and the chart's
                ' columns, with Cases as the measure.
                Call ShowReportChart2Dimensions1Measure("Problem Status", "", "Cases", True)

            Case "Cases6"
                'Time Spent (mins) for Problem Status
                Call ShowReportGrid2Dimensions1Measure("", "Problem Status", "Time Spent (mins)", False)
                Call ShowReportChart2Dimensions1Measure("Problem Status", "", "Time Spent (mins)", True)

            Case "Cases7"
                'Cases for Importance
                Call ShowReportGrid2Dimensions1Measure("", "Importance", "Cases", False)
                Call ShowReportChart2Dimensions1Measure("Importance", "", "Cases", True)

            Case "Cases8"
                'Time Spent (mins) for Importance
                Call ShowReportGrid2Dimensions1Measure("", "Importance", "Time Spent (mins)", False)
                Call ShowReportChart2Dimensions1Measure("Importance", "", "Time Spent (mins)", True)

            Case "Cases9"
                'Cost for Case Type
                Call ShowReportGrid2Dimensions1Measure("", "Case Type", "Cost", False)
                Call ShowReportChart2Dimensions1Measure("Case Type", "", "Cost", True)

            Case "Cases10"
                'Cases for Service Level
                Call ShowReportGrid2Dimensions1Measure("", "Service Level", "Cases", False)
                Call ShowReportChart2Dimensions1Measure("Service Level", "", "Cases", True)

                ' Grid and chart Reports > Callers 
            Case "Callers1"
                'TIME SPENT FOR CALLER BY COMPANY
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Caller by Company", "Time Spent (hrs)", False)
                Call ShowReportChart2Dimensions1Measure("Caller by Company", "Case Type", "Time Spent (hrs)", True)

            Case "Callers2"
                'Average time spent for caller by company
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Caller by Company", "Average Time Spent (hrs)", False)
                Call ShowReportChart2Dimensions1Measure("Caller by Company", "Case Type", "Average Time Spent (hrs)", True)

            Case "Callers3"
                'Time spent for caller by department
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Caller by Department", "Time Spent (mins)", False)
                Call ShowReportChart2Dimensions1Measure("Caller by Department", "Case Type", "Time Spent (mins)", True)

            Case "Callers4"
                'Average time spent for caller by department
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Caller by Department", "Average Time Spent (mins)", False)
                ' Callers4 passes the names in the same order to both calls and False to the
                ' chart, so the chart keeps Case Type on its columns and puts the measure on its
                ' column area.
                Call ShowReportChart2Dimensions1Measure("Case Type", "Caller by Department", "Average Time Spent (mins)", False)

            Case "Callers5"
                'Cases by caller by department
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Caller by Department", "Cases", False)
                ' Callers5 follows the same pattern as Callers4, with Cases as the measure.
                Call ShowReportChart2Dimensions1Measure("Case Type", "Caller by Department", "Cases", False)

            Case "Callers6"
                'Cost by caller by department
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Caller by Department", "Cost", False)
                Call ShowReportChart2Dimensions1Measure("Caller by Department", "Case Type", "Cost", True)

                ' Grid and chart Reports > Date/Time
            Case "Date/Time1"
                'Cases by date created and case type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Date Created", "Cases", False)
                ' The Date/Time views pass False, so the chart's measure goes to the column area.
                ' "Date Created" resolves to the composite that AddDateHierarchy names after the
                ' caption.
                Call ShowReportChart2Dimensions1Measure("Date Created", "Case Type", "Cases", False)

            Case "Date/Time2"
                'Cases by date due and case type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Date Due", "Cases", False)
                Call ShowReportChart2Dimensions1Measure("Date Due", "Case Type", "Cases", False)


            Case "Date/Time3"
                'Cases by date closed and caser type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Date Closed", "Cases", False)
                Call ShowReportChart2Dimensions1Measure("Date Closed", "Case Type", "Cases", False)

            Case "Date/Time4"
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Date Closed", "Cost", False)
                Call ShowReportChart2Dimensions1Measure("Date Closed", "Case Type", "Cost", False)

            Case "Date/Time5"
                'Time spent by date closed and case type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Date Closed", "Time Spent (hrs)", False)
                Call ShowReportChart2Dimensions1Measure("Date Closed", "Case Type", "Time Spent (hrs)", False)

            Case "Date/Time6"
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Date Closed", "Time Spent (mins)", False)
                Call ShowReportChart2Dimensions1Measure("Date Closed", "Case Type", "Time Spent (mins)", False)

            Case "Date/Time7"
                'Average time spent by date closed and case type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Date Closed", "Average Time Spent (hrs)", False)
                Call ShowReportChart2Dimensions1Measure("Date Closed", "Case Type", "Average Time Spent (hrs)", False)

            Case "Date/Time8"
                'Average time spent by date closed and case type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Date Closed", "Average Time Spent (mins)", False)
                Call ShowReportChart2Dimensions1Measure("Date Closed", "Case Type", "Average Time Spent (mins)", False)

                ' Grid and chart Reports > Problems
            Case "Problems1"
                'Time Spent (hrs) for Problem Category and Problem Type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Category by Type", "Time Spent (hrs)", False)
                ' "Category by Type" is the problem composite built in subLoadDB, with category
                ' above type.
                Call ShowReportChart2Dimensions1Measure("Category by Type", "Case Type", "Time Spent (hrs)", True)

            Case "Problems2"
                'Time Spent (mins) for Problem Category and Problem Type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Category by Type", "Time Spent (mins)", False)
                Call ShowReportChart2Dimensions1Measure("Category by Type", "Case Type", "Time Spent (mins)", True)

            Case "Problems3"
                'shows the cases by problem category which drilled down by the problem type 
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Category by Type", "Cases", False)
                Call ShowReportChart2Dimensions1Measure("Category by Type", "Case Type", "Cases", True)

            Case "Problems4"
                'shows the cost by problem category which drilled down by the problem type 
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Category by Type", "Cost", False)
                Call ShowReportChart2Dimensions1Measure("Category by Type", "Case Type", "Cost", True)

            Case "Problems5"
                'Average Time Spent (hrs) for Problem Category and Problem Type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Category by Type", "Average Time Spent (hrs)", False)
                ' Problems5 passes Case Type first to the chart as well. Its chart therefore keeps
                ' Case Type on the columns, with Category by Type on the rows and the measure on
                ' the row area.
                Call ShowReportChart2Dimensions1Measure("Case Type", "Category by Type", "Average Time Spent (hrs)", True)

            Case "Problems6"
                'Average Time Spent (mins) for Problem Category and Problem Type
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Category by Type", "Average Time Spent (mins)", False)
                Call ShowReportChart2Dimensions1Measure("Category by Type", "Case Type", "Average Time Spent (mins)", True)

                ' Grid and Chart Reports > Technicians
            Case "Technicians1"
                'Cases For Technician Name and Type 
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Technician Name", "Cases", False)
                ' "Technician Name" is the single hierarchy of the Technician dimension declared
                ' in subLoadDB.
                Call ShowReportChart2Dimensions1Measure("Technician Name", "Case Type", "Cases", True)

            Case "Technicians2"
                'Cost For Technician Name and Type 
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Technician Name", "Cost", False)
                Call ShowReportChart2Dimensions1Measure("Technician Name", "Case Type", "Cost", True)

            Case "Technicians3"
                'Time Spent (hrs) for Technician Name and Case Type 
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Technician Name", "Time Spent (hrs)", False)
                Call ShowReportChart2Dimensions1Measure("Technician Name", "Case Type", "Time Spent (hrs)", True)

            Case "Technicians4"
                'Time Spent (mins) for Technician Name and Case Type 
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Technician Name", "Time Spent (mins)", False)
                Call ShowReportChart2Dimensions1Measure("Technician Name", "Case Type", "Time Spent (mins)", True)

            Case "Technicians5"
                'Average Time Spent (hrs) for Technician Name and Case Type 
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Technician Name", "Average Time Spent (hrs)", False)
                Call ShowReportChart2Dimensions1Measure("Technician Name", "Case Type", "Average Time Spent (hrs)", True)

            Case "Technicians6"
                'Average Time Spent (mins) for Technician Name and Case Type 
                Call ShowReportGrid2Dimensions1Measure("Case Type", "Technician Name", "Average Time Spent (mins)", False)
                Call ShowReportChart2Dimensions1Measure("Technician Name", "Case Type", "Average Time Spent (mins)", True)

        End Select

        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.subGridreports")
    End Sub
    ''' <summary>
    ''' Clears the grid, appends RowDimension to the row area and ColDimension to the column area,
    ''' and shows one measure by making it visible. Names that are not found, including "", are
    ''' skipped, so a call can show one dimension or none.
    ''' </summary>
    Public Sub ShowReportGrid2Dimensions1Measure(ByVal ColDimension As String, ByVal RowDimension As String, ByVal sMeasure As String, Optional ByVal blnRow As Boolean = False)
        Dim [dim] As THierarchy
        Dim mes As TMeasure
        Call ResetGrid()
        On Error GoTo L0

        ' BeginUpdate holds redrawing while the grid is rearranged, so it is redrawn once at
        ' EndUpdate.
        TolapGrid1.BeginUpdate()

        ' Each lookup searches the grid's own Dimensions by display name; a result of Nothing
        ' skips that axis.
        [dim] = TolapGrid1.Dimensions.FindHierarchyByDisplayName(RowDimension)
        If Not ([dim] Is Nothing) Then
            TolapGrid1.PivotingLast([dim], TLayoutArea.laRow)
        End If

        [dim] = TolapGrid1.Dimensions.FindHierarchyByDisplayName(ColDimension)
        If Not ([dim] Is Nothing) Then
            TolapGrid1.PivotingLast([dim], TLayoutArea.laColumn)
        End If

        ' Any measure left visible by an earlier view has already been hidden by ResetGrid, so
        ' only this one shows.
        mes = TolapGrid1.Measures.FindByDisplayName(sMeasure)
        If Not (mes Is Nothing) Then
            mes.Visible = True
        End If

        TolapGrid1.EndUpdate()

        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fMain.ShowReportGrid2Dimensions1Measure")
    End Sub
    ''' <summary>
    ''' Chart counterpart of the grid routine: it clears the chart, appends rowDimension to the rows
    ''' and colDimension to the columns, and then places the single measure. Unlike the grid, the
    ''' chart needs the measure pivoted onto an area, because ResetChart removed every measure from
    ''' both areas.
    ''' </summary>
    Public Sub ShowReportChart2Dimensions1Measure(ByVal colDimension As String, ByVal rowDimension As String, ByVal sMeasure As String, Optional ByVal blnRow As Boolean = False)
        Dim [dim] As THierarchy
        Dim mes As TMeasure
        Call ResetChart()
        On Error GoTo L0


        TolapChart1.BeginUpdate()


        'Rows
        [dim] = TolapChart1.Dimensions.FindHierarchyByDisplayName(rowDimension)
        If Not ([dim] Is Nothing) Then
            TolapChart1.PivotingLast([dim], TLayoutArea.laRow)
        End If

        'Columns
        [dim] = TolapChart1.Dimensions.FindHierarchyByDisplayName(colDimension)
        If Not ([dim] Is Nothing) Then
            TolapChart1.PivotingLast([dim], TLayoutArea.laColumn)
        End If

        ' The measure is found in the chart's own Measures collection by display name; a result of
        ' Nothing leaves the chart with dimensions only.
        mes = TolapChart1.Measures.FindByDisplayName(sMeasure)
        If Not (mes Is Nothing) Then
            ' blnRow True puts the measure on the row area; otherwise it goes to the column area.
            If blnRow Then
                TolapChart1.Pivoting(mes, TLayoutArea.laRow)
            Else
                TolapChart1.Pivoting(mes, TLayoutArea.laColumn)
            End If
            mes.Visible = True
        End If

        TolapChart1.EndUpdate()

        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "frmMain.ShowReportChart2Dimensions1Measure")
    End Sub

    Private Sub PredefinedViewsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PredefinedViewsToolStripMenuItem.Click
        Call OpenPredefinedViews()
    End Sub
    ''' <summary>
    ''' Shows frmPredefinedViews modally, reads SelectedViewKey, then releases the default instance
    ''' so the next open starts fresh. An empty key leads to no action.
    ''' </summary>
    Private Sub OpenPredefinedViews()
        On Error GoTo L0
        Dim strReportKey As String = ""

        ' The dialog is modal, so the key is read only after the user has closed it.
        frmPredefinedViews.ShowDialog()
        strReportKey = frmPredefinedViews.SelectedViewKey
        frmPredefinedViews = Nothing

        ' A non-empty key is passed to subGridreports, which rebuilds both the grid and the chart.
        If strReportKey <> "" Then
            Call subGridreports(strReportKey)
        End If

        Exit Sub
L0:
        Call subGlobalErrorHandler(Err.Description, Err.Number, Erl, "frmMain.OpenPredefinedViews")
    End Sub

    ''' <summary>
    ''' The toolbar button opens the same predefined-views dialog as the menu item.
    ''' </summary>
    Private Sub tsPredefinedViews_Click(sender As System.Object, e As System.EventArgs) Handles tsPredefinedViews.Click
        Call OpenPredefinedViews()
    End Sub

End Class

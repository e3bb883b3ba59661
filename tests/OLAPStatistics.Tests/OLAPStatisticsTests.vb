' Drives the statistics program's main window through its jobs. Each UI test runs on a fresh STA
' thread through RunUI, builds a frmMain on the sample database and clicks its menu items, while
' OnForm's timer answers the modal dialogs those clicks open. OnDialog, OnMessageYes and
' OnFileDialog all build on OnForm. Each must be armed before the click that shows its dialog,
' because that click does not return until the dialog closes. Cells flattens a grid or chart into
' a header string and row strings that the tests compare with expected tables. Start runs the
' program in a separate mono process and returns its standard output, for the checks of start-up
' and of settings kept between runs.
Imports System.Diagnostics
Imports System.Runtime.ExceptionServices
Imports System.Threading

' One test per job of the statistics program, run on an X display (DISPLAY set). Modal dialogs are
' answered from a timer on the UI thread, as a user would answer them.
Public Class OLAPStatisticsTests
    ''' <summary>
    ''' The sample database is read from the test output folder; Loaded opens it in place, and the
    ''' process tests copy it into a temporary home first.
    ''' </summary>
    Private Shared ReadOnly Sample As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HelpdeskOLAP.mdb")

    ''' <summary>
    ''' Runs body on a new thread and blocks until it ends. An exception from body is caught there
    ''' and rethrown on the caller's thread through ExceptionDispatchInfo, so it fails the test with
    ''' its original stack trace instead of being lost on the worker thread.
    ''' </summary>
    Private Shared Sub RunUI(ByVal body As Action)
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    err = ex
                                End Try
                            End Sub)
        ' WinForms dialogs and timers need a single-threaded apartment, and the apartment can only
        ' be set before Start.
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>
    ''' Returns every descendant of parent that is of type C, searching the whole tree; parent
    ''' itself is never included, and each child's own descendants come before the child. Example:
    ''' for a form holding a panel that holds one button, All(Of Button) yields that button, found
    ''' through the panel.
    ''' </summary>
    Private Shared Function All(Of C As Control)(ByVal parent As Control) As IEnumerable(Of C)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(x) All(Of C)(x).Concat(If(TypeOf x Is C, {CType(x, C)}, {})))
    End Function

    ''' <summary>Answers the next visible form that matches, once, from a timer tick. A message box
    ''' with OK that comes first (the file dialog's notice of a missing folder) is confirmed.</summary>
    Private Shared Sub OnForm(ByVal match As Func(Of Form, Boolean), ByVal answer As Action(Of Form))
        ' A WinForms timer ticks through the UI thread's message loop, so it keeps firing while a
        ' modal dialog runs its own loop, and it can click into that dialog.
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim lst As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList()
                                ' An OK button on any visible form is clicked first and the tick
                                ' ends, with the timer still running, so the matching form is only
                                ' looked for on a tick when no OK button is showing.
                                Dim ok As Button = lst.SelectMany(Function(x) All(Of Button)(x)).FirstOrDefault(Function(b) b.Text = "OK")
                                If ok IsNot Nothing Then
                                    ok.PerformClick()
                                    Return
                                End If
                                Dim d As Form = lst.FirstOrDefault(match)
                                ' Nothing matches yet: the timer stays alive and tries again 50 ms
                                ' later.
                                If d Is Nothing Then Return
                                ' Disposing before answering stops further ticks, so each OnForm
                                ' call answers one form only, even if answer opens another form
                                ' that would also match.
                                tm.Dispose()
                                answer(d)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>
    ''' Matches the next visible form of type T and hands it to answer already cast to T.
    ''' </summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal answer As Action(Of T))
        OnForm(Function(f) TypeOf f Is T, Sub(f) answer(CType(f, T)))
    End Sub

    ''' <summary>Clicks Yes in the next message box.</summary>
    Private Shared Sub OnMessageYes()
        ' Ampersands mark access keys in button captions, so a caption of "&Yes" also counts as
        ' Yes.
        Dim isYes As Func(Of Button, Boolean) = Function(b) b.Text.Replace("&", "") = "Yes"
        OnForm(Function(f) All(Of Button)(f).Any(isYes), Sub(f) All(Of Button)(f).First(isYes).PerformClick())
    End Sub

    ''' <summary>Types a file name into the next showing of the file dialog (opened in the file's
    ''' folder, as a user would browse there) and confirms it.</summary>
    Private Shared Sub OnFileDialog(ByVal dlg As FileDialog, ByVal strFile As String)
        ' The folder is set on the dialog object before the click, so the dialog that is then
        ' shown opens in the target file's folder.
        dlg.InitialDirectory = Path.GetDirectoryName(strFile)
        ' A Save or Open caption (ampersands removed) identifies the file dialog among the visible
        ' forms.
        Dim isOk As Func(Of Button, Boolean) = Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))
        OnForm(Function(f) All(Of Button)(f).Any(isOk),
               Sub(f)
                   ' The first combo box that takes typed text is used as the file name field, and
                   ' the full path is typed into it.
                   All(Of ComboBox)(f).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = strFile
                   All(Of Button)(f).First(isOk).PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' Finds the one DataGridView inside c (Single throws if there is none or more than one).
    ''' Returns the column headers joined by "|" as the first string, then one "|"-joined string of
    ''' cell values per row. Example: columns Case Type and Cost with a row Incident, 145 give
    ''' {"Case Type|Cost", "Incident|145"}; a grid with no columns and no rows gives {""}.
    ''' </summary>
    Private Shared Function Cells(ByVal c As Control) As String()
        Dim g As DataGridView = All(Of DataGridView)(c).Single()
        Return {String.Join("|", g.Columns.Cast(Of DataGridViewColumn).Select(Function(x) x.HeaderText))}.Concat(
            g.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(x) x.Value)))).ToArray()
    End Function

    ''' <summary>
    ''' Header row then one row per case type, in the form Cells returns. The Cases9 view and every
    ''' copy of it reloaded from a file are compared against this.
    ''' </summary>
    Private Shared ReadOnly CostByCaseType As String() = {"Case Type|Cost", "Incident|145", "Problem|130", "Request|115"}

    Private Shared Function NewTempDir() As String
        ' The GUID makes each folder new, and the name contains spaces, so every path built under
        ' it contains spaces as well.
        Dim strDir As String = Path.Combine(Path.GetTempPath(), "olap test " & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strDir)
        Return strDir
    End Function

    ''' <summary>
    ''' A main window with the sample database loaded through subLoadDB, not yet shown.
    ''' </summary>
    Private Shared Function Loaded() As frmMain
        Dim f As New frmMain
        f.subLoadDB(Sample)
        Return f
    End Function

    ''' <summary>The shown main window takes input (after a dialog that only hid, Mono leaves it
    ''' disabled), and its tab control lies inside its client area.</summary>
    Private Shared Sub AssertUsable(ByVal f As frmMain)
        ' DoEvents handles pending messages first, so the enabled state and the layout are checked
        ' as they stand after the last action.
        Application.DoEvents()
        Assert.True(f.Enabled AndAlso f.MenuStrip1.Enabled AndAlso f.tsOLAP.Enabled, "main window disabled")
        ' A child's Bounds are in its parent's client coordinates, so the tab control must fit
        ' inside ClientRectangle.
        Assert.True(f.ClientRectangle.Contains(f.tcOLAP.Bounds), f.tcOLAP.Bounds.ToString() & " outside " & f.ClientSize.ToString())
    End Sub

    ''' <summary>Runs Driver.Main in a process of its own, with the helpdesk library beside it as the start puts it.</summary>
    Private Shared Function Start(ByVal strArgs As String, ByVal strHome As String, Optional ByVal blnLayout As Boolean = False) As String
        ' A zero-byte TeamHelpdeskManager.dll is written beside the test executable before each
        ' start, replacing whatever file was there.
        File.WriteAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TeamHelpdeskManager.dll"), {})
        ' strArgs follows the quoted executable path without quotes of its own, so a path
        ' containing spaces would reach the program as several arguments unless the caller encodes
        ' them.
        Dim p As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "OLAPStatistics.Tests.exe") & """ " & strArgs) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        ' HOME is the given folder, so two starts that share it share whatever the program keeps
        ' under the home directory; Job6 relies on this.
        p.EnvironmentVariables("HOME") = strHome
        ' OLAP_TEST_LAYOUT is "1" only when blnLayout is set and empty otherwise.
        p.EnvironmentVariables("OLAP_TEST_LAYOUT") = If(blnLayout, "1", "")
        Using pr As Process = Process.Start(p)
            ' Output is read to its end before WaitForExit; waiting first could block for good
            ' once the child fills the output pipe.
            Dim s As String = pr.StandardOutput.ReadToEnd()
            pr.WaitForExit()
            Return s
        End Using
    End Function

    <Fact>
    Public Sub Job1_StartEmptyOrWithDatabase()
        Dim strDir As String = NewTempDir()
        File.Copy(Sample, Path.Combine(strDir, "Helpdesk OLAP.mdb"))
        ' Without an argument the program starts with menus but no measures: after removing CRs,
        ' "gridMeasures=" is followed directly by a newline.
        Dim strEmpty As String = Start("", strDir)
        Assert.Contains("menus=&Options,&Views", strEmpty)
        Assert.Contains("gridMeasures=" & vbLf, strEmpty.Replace(vbCr, ""))
        ' Spaces are replaced with *_* so the whole path reaches the program as one argument.
        Dim strLoaded As String = Start(Path.Combine(strDir, "Helpdesk OLAP.mdb").Replace(" ", "*_*"), strDir)
        Assert.Contains("gridMeasures=Cost,Open Duration (Hrs),", strLoaded)
        Assert.Matches("chartHierarchies=.*Category by Type.*Asset by Type.*Year - Date Created", strLoaded)
        Directory.Delete(strDir, True)
    End Sub

    <Fact>
    Public Sub Job2_PredefinedViewsAggregateTheCases()
        RunUI(Sub()
                  Dim f As frmMain = Loaded()
                  f.Show()
                  AssertUsable(f)
                  ' The window is grown and then shrunk below its first size, and after each
                  ' change the layout must still be usable.
                  f.Width += 200
                  f.Height += 150
                  AssertUsable(f)
                  f.Width -= 400
                  f.Height -= 300
                  AssertUsable(f)
                  Dim keys As New List(Of String)
                  ' Armed before the menu click below; the answer collects every view key, then
                  ' loads Cases9.
                  OnDialog(Of frmPredefinedViews)(Sub(d)
                                                      ' Views are the second level of the tree, under the
                                                      ' group nodes; every key collected here is replayed
                                                      ' through subGridreports below.
                                                      Dim leaves = d.tvReports.Nodes.Cast(Of TreeNode).SelectMany(Function(n) n.Nodes.Cast(Of TreeNode))
                                                      keys.AddRange(leaves.Select(Function(n) n.Name))
                                                      d.tvReports.SelectedNode = leaves.First(Function(n) n.Name = "Cases9")
                                                      d.cmdLoad.PerformClick()
                                                  End Sub)
                  f.PredefinedViewsToolStripMenuItem.PerformClick()
                  AssertUsable(f)
                  ' Cost is the sum of Rate per case type in the sample.
                  Assert.Equal(CostByCaseType, Cells(f.TolapGrid1))
                  ' Cancel in a second showing keeps the view.
                  OnDialog(Of frmPredefinedViews)(Sub(d) d.cmdCancel.PerformClick())
                  ' The toolbar button must open the same dialog; this time Cancel leaves the
                  ' loaded view as it was.
                  f.tsPredefinedViews.PerformClick()
                  AssertUsable(f)
                  Assert.Equal(CostByCaseType, Cells(f.TolapGrid1))
                  ' The chart puts the case types in its columns and one row per measure.
                  Assert.Equal({"Measures|Incident|Problem|Request", "Cost|145|130|115"}, Cells(f.TolapChart1))
                  ' The tree must hold exactly 42 views.
                  Assert.Equal(42, keys.Count)
                  For Each strKey As String In keys
                      f.subGridreports(strKey)
                      ' Every view must show at least one visible measure in both controls and
                      ' exactly one field on the grid's row axis; the key is the failure message.
                      Assert.True(f.TolapGrid1.Measures.Any(Function(m) m.Visible) AndAlso f.TolapGrid1.AxesLayout.RowAxis.Count = 1, strKey)
                      Assert.True(f.TolapChart1.Measures.Any(Function(m) m.Visible), strKey)
                  Next
                  ' Cases counts the cases of each type; Caller by Company lists the callers under their company.
                  f.subGridreports("Cases4")
                  Assert.Equal({"Case Type|Cases", "Incident|5", "Problem|3", "Request|4"}, Cells(f.TolapGrid1))
                  f.subGridreports("Callers1")
                  Assert.StartsWith("Caller Company|Caller Name|", Cells(f.TolapGrid1)(0))
                  ' The form was shown on this thread, so it is disposed here before the thread
                  ' ends.
                  f.Dispose()
              End Sub)
    End Sub

    <Fact>
    Public Sub Job3_SaveOpenLoadRemoveViews()
        RunUI(Sub()
                  Dim f As frmMain = Loaded()
                  f.Show()
                  f.subGridreports("Cases9")
                  ' The save is done with the first tab selected.
                  f.tcOLAP.SelectedIndex = 0
                  Dim strName As String = "job3 " & Guid.NewGuid().ToString("N")
                  ' The view is expected under Documents/Helpdesk Reports/Views, named after the
                  ' typed name with the .olapreport extension; the GUID keeps the name unique, so
                  ' the list lookups below find only this view.
                  Dim strFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Helpdesk Reports", "Views", strName & ".olapreport")
                  OnDialog(Of frmReportName)(Sub(d)
                                                 d.txtReport.Text = strName
                                                 d.cmdSave.PerformClick()
                                             End Sub)
                  f.SaveOLAPViewToolStripMenuItem.PerformClick()
                  AssertUsable(f)
                  Assert.True(File.Exists(strFile))

                  ' Emptying the grid first makes the grid contents checked later come from the
                  ' opened view alone.
                  f.EmptyChartGridToolStripMenuItem.PerformClick()
                  ' Finds the entry whose text contains the unique name; First throws if the view
                  ' is not listed.
                  Dim pick = Function(d As frmViews) d.lv.Items.Cast(Of ListViewItem).First(Function(i) i.Text.Contains(strName))
                  Dim strListed As String = ""
                  OnDialog(Of frmViews)(Sub(d)
                                            strListed = pick(d).Text
                                            pick(d).Selected = True
                                            d.cmdLoad.PerformClick()
                                        End Sub)
                  f.OpenOLAPViewToolStripMenuItem.PerformClick()
                  AssertUsable(f)
                  Assert.Equal(strName, strListed)
                  Assert.Equal(CostByCaseType, Cells(f.TolapGrid1))

                  OnDialog(Of frmViews)(Sub(d)
                                            pick(d).Selected = True
                                            ' OnMessageYes is armed inside the answer, before
                                            ' Remove, so its own timer clicks Yes in the
                                            ' confirmation that the Remove click raises; Cancel
                                            ' then closes the views dialog.
                                            OnMessageYes()
                                            d.cmdRemove.PerformClick()
                                            d.cmdCancel.PerformClick()
                                        End Sub)
                  f.OpenOLAPViewToolStripMenuItem.PerformClick()
                  AssertUsable(f)
                  Assert.False(File.Exists(strFile))

                  ' Save As and Load from file go through the file dialogs to a path outside the
                  ' views folder, in a temporary folder deleted afterwards.
                  Dim strAs As String = Path.Combine(NewTempDir(), "as.olapreport")
                  OnFileDialog(f.SaveFileDialog1, strAs)
                  f.SaveOLAPViewAsToolStripMenuItem.PerformClick()
                  f.EmptyChartGridToolStripMenuItem.PerformClick()
                  OnFileDialog(f.OpenFileDialog1, strAs)
                  f.LoadReportViewFromFileToolStripMenuItem.PerformClick()
                  Assert.Equal(CostByCaseType, Cells(f.TolapGrid1))
                  Directory.Delete(Path.GetDirectoryName(strAs), True)
                  f.Dispose()
              End Sub)
    End Sub

    <Fact>
    Public Sub Job4_SynchronizeEmptyAndCloseCube()
        RunUI(Sub()
                  Dim f As frmMain = Loaded()
                  f.Show()
                  OnDialog(Of frmPredefinedViews)(Sub(d)
                                                      ' Find searches every level for a node named Cases9,
                                                      ' and Single requires exactly one.
                                                      d.tvReports.SelectedNode = d.tvReports.Nodes.Find("Cases9", True).Single()
                                                      d.cmdLoad.PerformClick()
                                                  End Sub)
                  f.tsPredefinedViews.PerformClick()
                  AssertUsable(f)
                  ' After this the chart differs from the grid; synchronizing must bring the chart
                  ' back to the grid's Cost by case type and select the second tab.
                  f.ShowReportChart2Dimensions1Measure("Origin", "", "Cases", True)
                  f.tcOLAP.SelectedIndex = 0
                  f.SynchronizeChartGridToolStripMenuItem.PerformClick()
                  Assert.Equal(1, f.tcOLAP.SelectedIndex)
                  Assert.Equal({"Measures|Incident|Problem|Request", "Cost|145|130|115"}, Cells(f.TolapChart1))

                  f.EmptyChartGridToolStripMenuItem.PerformClick()
                  ' After Empty, neither control may keep a field on its row or column axis or any
                  ' active measure.
                  For Each c As RadarSoft.WinForms.TOLAPControl In {f.TolapGrid1, f.TolapChart1}
                      Assert.Empty(c.AxesLayout.RowAxis.Concat(c.AxesLayout.ColumnAxis))
                      Assert.DoesNotContain(c.Measures, Function(m) m.IsActive)
                  Next

                  f.CloseCubeToolStripMenuItem.PerformClick()
                  Assert.False(f.TolapCube1.Active)
                  ' With the cube closed, loading a view leaves the grid without columns or rows,
                  ' which Cells returns as one empty string.
                  f.subGridreports("Cases9")
                  Assert.Equal({""}, Cells(f.TolapGrid1))
                  f.Dispose()
              End Sub)
    End Sub

    <Fact>
    Public Sub Job5_OfflineCubeRoundTrip()
        RunUI(Sub()
                  Dim strDir As String = NewTempDir()
                  Dim f As frmMain = Loaded()
                  ' The view is taken from the database before any cube file exists, so expected
                  ' holds what both reloaded cubes must reproduce exactly.
                  f.subGridreports("Date/Time4")
                  Dim expected As String() = Cells(f.TolapGrid1)
                  ' Cost by Case Type per closing date (year to hour); open cases have no closing date.
                  Assert.Contains("2023|Quarter 1|January|9|11|40||", expected)
                  ' A row whose date columns are all empty holds the cases that have no closing
                  ' date.
                  Assert.Contains("|||||35|70|", expected)
                  OnFileDialog(f.SaveFileDialog1, Path.Combine(strDir, "c.offlinecube"))
                  f.GenerateOfflineCubeToolStripMenuItem.PerformClick()
                  ' Cancelling the next save writes nothing, not even to the file saved before.
                  OnForm(Function(x) All(Of Button)(x).Any(Function(b) b.Text.Replace("&", "") = "Save"),
                         Sub(x) All(Of Button)(x).First(Function(b) b.Text = "Cancel").PerformClick())
                  f.SaveCubeUncompressedToolStripMenuItem.PerformClick()
                  OnFileDialog(f.SaveFileDialog1, Path.Combine(strDir, "u.offlinecube"))
                  f.SaveCubeUncompressedToolStripMenuItem.PerformClick()
                  f.Dispose()
                  ' The compressed file must start with byte &H1F and the uncompressed file must
                  ' not, which tells the two saves apart.
                  Assert.Equal(&H1F, File.ReadAllBytes(Path.Combine(strDir, "c.offlinecube"))(0))
                  Assert.NotEqual(&H1F, File.ReadAllBytes(Path.Combine(strDir, "u.offlinecube"))(0))

                  For Each strFile As String In {"c.offlinecube", "u.offlinecube"}
                      ' A new window with no database loads each cube file, and the same view on
                      ' it must give the same cells.
                      Dim g As New frmMain
                      OnFileDialog(g.OpenFileDialog1, Path.Combine(strDir, strFile))
                      g.LoadOfflineCubeToolStripMenuItem.PerformClick()
                      Assert.True(g.TolapCube1.Active)
                      g.subGridreports("Date/Time4")
                      Assert.Equal(expected, Cells(g.TolapGrid1))
                      g.Dispose()
                  Next
                  Directory.Delete(strDir, True)
              End Sub)
    End Sub

    <Fact>
    Public Sub Job6_ClosingKeepsDockLayoutAndExportOptions()
        Dim strHome As String = NewTempDir()
        File.Copy(Sample, Path.Combine(strHome, "cases.mdb"))
        ' The first start runs with OLAP_TEST_LAYOUT set, and its output is ignored; the second
        ' start, in the same HOME, must report the dock and chart settings the first one left
        ' behind.
        Start(Path.Combine(strHome, "cases.mdb"), strHome, True)
        Dim strNext As String = Start(Path.Combine(strHome, "cases.mdb"), strHome)
        Assert.Contains("gridToolbox=Right 150", strNext)
        Assert.Contains("chartTitle=Cases per technician", strNext)
        Directory.Delete(strHome, True)
    End Sub

    <Fact>
    Public Sub Job7_FailingLoadReportsTheErrorByMail()
        RunUI(Sub()
                  Dim strOutbox As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Outbox")
                  ' Files already in Outbox are recorded, so the one mail written by this test can
                  ' be picked out afterwards.
                  Dim before As String() = If(Directory.Exists(strOutbox), Directory.GetFiles(strOutbox), {})
                  Dim strBuild As String = "", strReport As String = ""
                  OnDialog(Of frmErrorReport)(Sub(d)
                                                  strBuild = d.lblBuild.Text
                                                  strReport = d.txtReport.Text
                                                  d.cmdSend.PerformClick()
                                                  d.cmdClose.PerformClick()
                                              End Sub)
                  Dim f As New frmMain
                  ' Loading from a path that does not exist is expected to show the error report
                  ' dialog while subLoadDB runs; the answer armed above sends the report and
                  ' closes the dialog.
                  f.subLoadDB(Path.Combine(Path.GetTempPath(), "missing", "cases.mdb"))
                  f.Dispose()
                  Assert.Matches("^Build \d+\.\d+", strBuild)
                  Assert.Contains("fMain.LoadDB", strReport)
                  Assert.Contains("Could not find file", strReport)
                  Assert.Matches("Source: \S", strReport)
                  ' Single requires exactly one new file in Outbox.
                  Dim mail As String = Directory.GetFiles(strOutbox).Except(before).Single()
                  Assert.Contains(strReport.Trim(), File.ReadAllText(mail))
                  File.Delete(mail)
              End Sub)
    End Sub
End Class

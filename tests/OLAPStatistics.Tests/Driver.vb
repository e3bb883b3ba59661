' Started by the tests as "mono OLAPStatistics.Tests.exe [database path]": opens the program's
' main form with that command line, prints what the form shows, applies OLAP_TEST_LAYOUT (when
' set) and closes the form as a user would.
Module Driver
    Sub Main()
        Dim f As New frmMain
        f.Show()
        Application.DoEvents()
        If Environment.GetEnvironmentVariable("OLAP_TEST_LAYOUT") = "1" Then
            f.TolapGrid1.CubeStructureTree.Dock = DockStyle.Right
            f.TolapGrid1.CubeStructureTree.Width = 150
            f.TolapChart1.OLAPExport.Options.Title = "Cases per technician"
        End If
        Console.WriteLine("menus=" & String.Join(",", f.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text)))
        Console.WriteLine("gridMeasures=" & String.Join(",", f.TolapGrid1.Measures.Select(Function(m) m.DisplayName)))
        Console.WriteLine("chartHierarchies=" & String.Join(",", f.TolapChart1.Dimensions.SelectMany(Function(d) d.Hierarchies).Select(Function(h) h.DisplayName)))
        Console.WriteLine("gridToolbox=" & f.TolapGrid1.CubeStructureTree.Dock.ToString() & " " & f.TolapGrid1.CubeStructureTree.Width)
        Console.WriteLine("chartTitle=" & f.TolapChart1.OLAPExport.Options.Title)
        f.Close()
    End Sub
End Module

' Stand-in for the RadarSoft OLAP grid and chart controls (TOLAPGrid, TOLAPChart and the layout,
' export-option and dock-layout types they hand out), which no package registry serves. Only the
' members the statistics program calls. Each control keeps its own layout of the cube's
' hierarchies (row and column axes) and measures, lists the cube's structure in a tree (the
' toolbox) and shows the measures aggregated by the row and column members in a table.
Imports System.Globalization
Imports System.Linq
Imports System.Xml.Linq

Namespace RadarSoft.WinForms

    Public Class THierarchy
        Public ReadOnly Property CubeHierarchy As TCubeHierarchy
        Public ReadOnly Property Grid As TOLAPControl

        Friend Sub New(ByVal owner As TOLAPControl, ByVal h As TCubeHierarchy)
            Grid = owner
            CubeHierarchy = h
        End Sub

        Public ReadOnly Property DisplayName As String
            Get
                Return CubeHierarchy.DisplayName
            End Get
        End Property

        Public ReadOnly Property State As THierarchyState
            Get
                Dim a As TAxesLayout = Grid.AxesLayout
                If a.RowAxis.Contains(Me) OrElse a.ColumnAxis.Contains(Me) Then Return THierarchyState.Active
                If a.RowAxis.Concat(a.ColumnAxis).Any(Function(h) h.CubeHierarchy.Levels.Contains(CubeHierarchy)) Then Return THierarchyState.Self
                Return THierarchyState.Empty
            End Get
        End Property
    End Class

    Public Class TDimension
        Public ReadOnly Property DisplayName As String
        Public ReadOnly Property Grid As TOLAPControl
        Public ReadOnly Property Hierarchies As New List(Of THierarchy)

        Friend Sub New(ByVal owner As TOLAPControl, ByVal d As TCubeDimension)
            Grid = owner
            DisplayName = d.DisplayName
            Hierarchies.AddRange(d.Hierarchies.Select(Function(h) New THierarchy(owner, h)))
        End Sub
    End Class

    Public Class TDimensions
        Inherits List(Of TDimension)

        Public Function FindHierarchyByDisplayName(ByVal DisplayName As String) As THierarchy
            Return (From d In Me From h In d.Hierarchies Where h.DisplayName = DisplayName Select h).FirstOrDefault()
        End Function
    End Class

    Public Class TMeasure
        Public ReadOnly Property CubeMeasure As TCubeMeasure
        Public ReadOnly Property Grid As TOLAPControl
        Private blnVisible As Boolean
        ''' <summary>The area a chart shows the measure on (the grid keeps measures on the columns).</summary>
        Friend Area As TLayoutArea = TLayoutArea.laColumn

        Friend Sub New(ByVal owner As TOLAPControl, ByVal m As TCubeMeasure)
            Grid = owner
            CubeMeasure = m
        End Sub

        Public ReadOnly Property DisplayName As String
            Get
                Return CubeMeasure.DisplayName
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return blnVisible
            End Get
            Set(ByVal value As Boolean)
                blnVisible = value
                Grid.RefreshView()
            End Set
        End Property

        Public ReadOnly Property IsActive As Boolean
            Get
                Return blnVisible
            End Get
        End Property
    End Class

    Public Class TMeasures
        Inherits List(Of TMeasure)

        Public Function FindByDisplayName(ByVal DisplayName As String) As TMeasure
            Return Find(Function(m) m.DisplayName = DisplayName)
        End Function
    End Class

    Public Class TAxis
        Inherits List(Of THierarchy)
    End Class

    Public Class TAxesLayout
        Private ReadOnly owner As TOLAPControl
        Private mp As TMeasurePosition
        Public ReadOnly Property RowAxis As New TAxis
        Public ReadOnly Property ColumnAxis As New TAxis

        Friend Sub New(ByVal o As TOLAPControl)
            owner = o
        End Sub

        Public Property MeasurePosition As TMeasurePosition
            Get
                Return mp
            End Get
            Set(ByVal value As TMeasurePosition)
                mp = value
                owner.RefreshView()
            End Set
        End Property

        Friend Function Axis(ByVal area As TLayoutArea) As TAxis
            Return If(area = TLayoutArea.laRow, RowAxis, ColumnAxis)
        End Function
    End Class

    Public Enum TExportSkin
        esStandard
        esClassic
    End Enum

    Public Enum TPageOrientation
        poPortrait
        poLandscape
    End Enum

    Public Enum TPageBreakMode
        pbNone
        pbAuto
    End Enum

    Public Class TCellView
        Public Property AlignLine As StringAlignment = StringAlignment.Center
        Public Property AlignText As StringAlignment = StringAlignment.Near
        Public Property Background As Color = Color.White
        Public Property BorderColor As Color = Color.Gray
        Public Property Font As Font = New Font("Tahoma", 8.25!)
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class TExportOptions
        Public Property Author As String = ""
        Public Property Title As String = ""
        Public Property PageOrientation As TPageOrientation
        Public Property PageBreakeMode As TPageBreakMode
        Public Property PrintColCaptions As Boolean = True
        Public Property PrintRowCaptions As Boolean = True
        Public Property Unit As GraphicsUnit = GraphicsUnit.Millimeter
        Public ReadOnly Property CellCaptionView As New TCellView
        Public ReadOnly Property CellDataTotalView As New TCellView
        Public ReadOnly Property CellDataView As New TCellView
        Public ReadOnly Property CellGroupView As New TCellView
        Public ReadOnly Property CellMemberTotalView As New TCellView
        Public ReadOnly Property CellMemberView As New TCellView
    End Class

    Public Class TOLAPExport
        Public Property Skin As TExportSkin
        Public ReadOnly Property Options As New TExportOptions
    End Class

    ''' <summary>What the grid and the chart share: the layout, the toolbox tree and the table of cells.</summary>
    Public Class TOLAPControl
        Inherits UserControl

        Public ReadOnly CubeStructureTree As New TreeView With {.Dock = DockStyle.Left, .Width = 200}
        Friend ReadOnly Table As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                                        .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Public ReadOnly Property Dimensions As New TDimensions
        Public ReadOnly Property Measures As New TMeasures
        Public ReadOnly Property OLAPExport As New TOLAPExport
        Public ReadOnly Property AxesLayout As TAxesLayout
        Private olapCube As TOLAPCube
        Private intUpdating As Integer

        Public Sub New()
            AxesLayout = New TAxesLayout(Me)
            Controls.Add(Table)
            Controls.Add(CubeStructureTree)
        End Sub

        Public Property Cube As TOLAPCube
            Get
                Return olapCube
            End Get
            Set(ByVal value As TOLAPCube)
                If olapCube IsNot Nothing Then RemoveHandler olapCube.Changed, AddressOf CubeChanged
                olapCube = value
                If olapCube IsNot Nothing Then AddHandler olapCube.Changed, AddressOf CubeChanged
                CubeChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ShowToolbox As Boolean
            Get
                Return CubeStructureTree.Visible
            End Get
            Set(ByVal value As Boolean)
                CubeStructureTree.Visible = value
            End Set
        End Property

        ''' <summary>Takes the cube's measures and hierarchies afresh, with an empty layout.</summary>
        Private Sub CubeChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dimensions.Clear()
            Measures.Clear()
            AxesLayout.RowAxis.Clear()
            AxesLayout.ColumnAxis.Clear()
            CubeStructureTree.Nodes.Clear()
            If olapCube IsNot Nothing AndAlso olapCube.Active Then
                Measures.AddRange(olapCube.Measures.Select(Function(m) New TMeasure(Me, m)))
                Dimensions.AddRange(olapCube.Dimensions.Select(Function(d) New TDimension(Me, d)))
                Dim n As TreeNode = CubeStructureTree.Nodes.Add("Measures")
                For Each m As TMeasure In Measures
                    n.Nodes.Add(m.DisplayName)
                Next
                For Each d As TDimension In Dimensions
                    n = CubeStructureTree.Nodes.Add(d.DisplayName)
                    For Each h As THierarchy In d.Hierarchies
                        n.Nodes.Add(h.DisplayName)
                    Next
                Next
            End If
            RefreshView()
        End Sub

        Public Sub BeginUpdate()
            intUpdating += 1
        End Sub

        Public Sub EndUpdate()
            intUpdating = Math.Max(0, intUpdating - 1)
            RefreshView()
        End Sub

        Public Sub Pivoting(ByVal h As THierarchy, ByVal area As TLayoutArea, ByVal index As Integer)
            AxesLayout.RowAxis.Remove(h)
            AxesLayout.ColumnAxis.Remove(h)
            Dim a As TAxis = AxesLayout.Axis(area)
            a.Insert(Math.Max(0, Math.Min(index, a.Count)), h)
            RefreshView()
        End Sub

        Public Sub PivotingFirst(ByVal h As THierarchy, ByVal area As TLayoutArea)
            Pivoting(h, area, 0)
        End Sub

        Public Sub PivotingLast(ByVal h As THierarchy, ByVal area As TLayoutArea)
            Pivoting(h, area, Integer.MaxValue)
        End Sub

        Public Sub PivotingOut(ByVal h As THierarchy, ByVal area As TLayoutArea)
            AxesLayout.Axis(area).Remove(h)
            RefreshView()
        End Sub

        ''' <summary>Shows the measure on that area.</summary>
        Public Sub Pivoting(ByVal m As TMeasure, ByVal area As TLayoutArea)
            m.Area = area
            m.Visible = True
        End Sub

        Public Sub PivotingOut(ByVal m As TMeasure, ByVal area As TLayoutArea)
            If m.Area = area Then m.Visible = False
        End Sub

#Region "Dock layout"
        ''' <summary>Writes the dock layout: where the toolbox is docked and its width.</summary>
        Public Sub SaveAsXml(ByVal FileName As String)
            Dim x As XElement = <DockLayout><Toolbox Dock=<%= CubeStructureTree.Dock.ToString() %> Width=<%= CubeStructureTree.Width.ToString() %>/></DockLayout>
            x.Save(FileName)
        End Sub

        Public Sub LoadDockFrom(ByVal FileName As String)
            Dim t As XElement = XElement.Load(FileName).Element("Toolbox")
            CubeStructureTree.Dock = CType([Enum].Parse(GetType(DockStyle), t.@Dock), DockStyle)
            CubeStructureTree.Width = Integer.Parse(t.@Width, CultureInfo.InvariantCulture)
        End Sub
#End Region

        Private Shared Function Levels(ByVal a As TAxis) As List(Of TCubeHierarchy)
            Return a.SelectMany(Function(h) If(h.CubeHierarchy.Levels.Count = 0, {h.CubeHierarchy}, h.CubeHierarchy.Levels.ToArray())).ToList()
        End Function

        ''' <summary>Fills the table: a column per row level, then one per column tuple and measure
        ''' (or, for measures on the row area, a row per row tuple and measure).</summary>
        Friend Sub RefreshView()
            If intUpdating > 0 Then Return
            Table.Columns.Clear()
            If olapCube Is Nothing OrElse Not olapCube.Active Then Return
            Dim lstRow As List(Of TCubeHierarchy) = Levels(AxesLayout.RowAxis)
            Dim lstCol As List(Of TCubeHierarchy) = Levels(AxesLayout.ColumnAxis)
            Dim lstMeas As List(Of TMeasure) = Measures.Where(Function(m) m.Visible).ToList()
            Dim blnMeasOnRows As Boolean = lstMeas.Count > 0 AndAlso lstMeas(0).Area = TLayoutArea.laRow
            If lstRow.Count + lstCol.Count + lstMeas.Count = 0 Then Return

            ' Group the facts by row tuple and column tuple; each cell keeps the values per measure.
            Dim cells As New Dictionary(Of String, List(Of Double)())
            Dim rowTuples As New List(Of String()), colTuples As New List(Of String())
            For Each f As TFact In olapCube.Facts
                Dim rt() As String = lstRow.Select(Function(h) f.Members(h.Index)).ToArray()
                Dim ct() As String = lstCol.Select(Function(h) f.Members(h.Index)).ToArray()
                If Not rowTuples.Any(Function(t) t.SequenceEqual(rt)) Then rowTuples.Add(rt)
                If Not colTuples.Any(Function(t) t.SequenceEqual(ct)) Then colTuples.Add(ct)
                Dim strKey As String = String.Join(vbTab, rt) & vbLf & String.Join(vbTab, ct)
                If Not cells.ContainsKey(strKey) Then cells(strKey) = lstMeas.Select(Function(m) New List(Of Double)).ToArray()
                For i As Integer = 0 To lstMeas.Count - 1
                    Dim v As Double? = f.Values(olapCube.Measures.IndexOf(lstMeas(i).CubeMeasure))
                    If v.HasValue Then cells(strKey)(i).Add(v.Value)
                Next
            Next
            rowTuples.Sort(Function(a, b) CompareTuples(lstRow, a, b))
            colTuples.Sort(Function(a, b) CompareTuples(lstCol, a, b))

            Dim cell = Function(rt As String(), ct As String(), i As Integer) As String
                           Dim l As List(Of Double)() = Nothing
                           If Not cells.TryGetValue(String.Join(vbTab, rt) & vbLf & String.Join(vbTab, ct), l) Then Return ""
                           Return lstMeas(i).CubeMeasure.Aggregate(l(i))
                       End Function
            For Each h As TCubeHierarchy In lstRow
                Table.Columns.Add("", h.DisplayName)
            Next
            If blnMeasOnRows Then
                Table.Columns.Add("", "Measures")
                For Each ct As String() In colTuples
                    Table.Columns.Add("", If(ct.Length = 0, "Value", String.Join(" / ", ct)))
                Next
                For Each rt As String() In rowTuples
                    For Each i As Integer In Enumerable.Range(0, lstMeas.Count)
                        Table.Rows.Add(rt.Concat({lstMeas(i).DisplayName}).Concat(colTuples.Select(Function(ct) cell(rt, ct, i))).ToArray())
                    Next
                Next
            Else
                Dim cols As New List(Of Tuple(Of String(), Integer))
                If AxesLayout.MeasurePosition = TMeasurePosition.mpFirst Then
                    cols = (From i In Enumerable.Range(0, lstMeas.Count) From ct In colTuples Select Tuple.Create(ct, i)).ToList()
                Else
                    cols = (From ct In colTuples From i In Enumerable.Range(0, lstMeas.Count) Select Tuple.Create(ct, i)).ToList()
                End If
                For Each c In cols
                    Table.Columns.Add("", String.Join(" / ", c.Item1.Concat({lstMeas(c.Item2).DisplayName})))
                Next
                For Each rt As String() In rowTuples
                    Table.Rows.Add(rt.Concat(cols.Select(Function(c) cell(rt, c.Item1, c.Item2))).ToArray())
                Next
            End If
        End Sub

        Private Shared Function CompareTuples(ByVal lst As List(Of TCubeHierarchy), ByVal a As String(), ByVal b As String()) As Integer
            For i As Integer = 0 To lst.Count - 1
                Dim c As Integer = lst(i).CompareMembers(a(i), b(i))
                If c <> 0 Then Return c
            Next
            Return 0
        End Function
    End Class

End Namespace

Namespace RadarSoft.WinForms.Grid
    Public Class TOLAPGrid
        Inherits TOLAPControl
    End Class
End Namespace

Namespace RadarSoft.WinForms.GridChart
    Public Class TOLAPChart
        Inherits TOLAPControl
    End Class
End Namespace

' Stand-in for the RadarSoft OLAP cube component (TOLAPCube and the types it hands out), which
' no package registry serves. Only the members the statistics program calls. The cube reads the
' DataTable once per activation into fact rows (one member per plain hierarchy, one value per
' measure), and saves or loads those rows with its structure as an offline cube (XML, optionally
' gzip-compressed).
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.IO.Compression
Imports System.Linq
Imports System.Xml.Linq

Namespace RadarSoft.Common

    Public Enum TLayoutArea
        laNone
        laRow
        laColumn
    End Enum

    Public Enum TFunction
        Sum
        Count
        Min
        Max
        Average
    End Enum

    Public Enum TBIMembersType
        ltNone
        ltTimeYear
        ltTimeQuarter
        ltTimeMonthLong
        ltTimeMonthNumber
        ltTimeWeekOfYear
        ltTimeDayOfYear
        ltTimeDayOfMonth
        ltTimeDayOfWeekLong
        ltTimeHour
    End Enum

    ''' <summary>Empty: on no axis. Self: shown as a level of a composite on an axis. Active: on an axis.</summary>
    Public Enum THierarchyState
        Empty
        Self
        Active
    End Enum

    ''' <summary>Whether the measures form the outer (first) or inner (last) level of the column headers.</summary>
    Public Enum TMeasurePosition
        mpFirst
        mpLast
    End Enum

End Namespace

Namespace RadarSoft.WinForms.Desktop

    Public Class TCalculateFieldArgs
        Inherits EventArgs
        Public ReadOnly Row As DataRow
        Public Sub New(ByVal r As DataRow)
            Row = r
        End Sub
    End Class

    Public Class TCubeMeasure
        Public Property DisplayName As String
        Public Property ColumnName As String
        Public Property DefaultFormat As String = ""
        Public Property AggregateFunction As TFunction = TFunction.Sum

        ''' <summary>The measure's value in a cell, formatted; "" where no row gives a value.</summary>
        Friend Function Aggregate(ByVal values As List(Of Double)) As String
            If values.Count = 0 AndAlso AggregateFunction <> TFunction.Count Then Return ""
            Dim v As Double
            Select Case AggregateFunction
                Case TFunction.Count : v = values.Count
                Case TFunction.Min : v = values.Min()
                Case TFunction.Max : v = values.Max()
                Case TFunction.Average : v = values.Average()
                Case Else : v = values.Sum()
            End Select
            Return If(DefaultFormat = "", v.ToString(), v.ToString(DefaultFormat))
        End Function
    End Class

    Public Class TCubeMeasures
        Inherits List(Of TCubeMeasure)
    End Class

    Public Class TCubeHierarchy
        Public Property DisplayName As String
        Public Property ColumnName As String
        Public Property BIType As TBIMembersType
        ''' <summary>The levels of a composite hierarchy, upper first; empty for a plain one.</summary>
        Public ReadOnly Property Levels As New List(Of TCubeHierarchy)
        Friend Index As Integer

        ''' <summary>The member a source row belongs to.</summary>
        Friend Function MemberOf(ByVal row As DataRow) As String
            Dim v As Object = row(ColumnName)
            If IsDBNull(v) Then Return ""
            If BIType = TBIMembersType.ltNone Then Return Convert.ToString(v, CultureInfo.CurrentCulture)
            Dim d As Date = Convert.ToDateTime(v, CultureInfo.CurrentCulture)
            Dim f As DateTimeFormatInfo = CultureInfo.CurrentCulture.DateTimeFormat
            Select Case BIType
                Case TBIMembersType.ltTimeYear : Return d.Year.ToString()
                Case TBIMembersType.ltTimeQuarter : Return "Quarter " & ((d.Month - 1) \ 3 + 1)
                Case TBIMembersType.ltTimeMonthLong : Return f.GetMonthName(d.Month)
                Case TBIMembersType.ltTimeMonthNumber : Return d.Month.ToString()
                Case TBIMembersType.ltTimeWeekOfYear : Return f.Calendar.GetWeekOfYear(d, f.CalendarWeekRule, f.FirstDayOfWeek).ToString()
                Case TBIMembersType.ltTimeDayOfYear : Return d.DayOfYear.ToString()
                Case TBIMembersType.ltTimeDayOfMonth : Return d.Day.ToString()
                Case TBIMembersType.ltTimeDayOfWeekLong : Return f.GetDayName(d.DayOfWeek)
                Case Else : Return d.Hour.ToString()
            End Select
        End Function

        ''' <summary>Orders members: months and week days in calendar order, numbers by value, the rest as text.</summary>
        Friend Function CompareMembers(ByVal a As String, ByVal b As String) As Integer
            Dim f As DateTimeFormatInfo = CultureInfo.CurrentCulture.DateTimeFormat
            If BIType = TBIMembersType.ltTimeMonthLong Then Return Array.IndexOf(f.MonthNames, a).CompareTo(Array.IndexOf(f.MonthNames, b))
            If BIType = TBIMembersType.ltTimeDayOfWeekLong Then Return Array.IndexOf(f.DayNames, a).CompareTo(Array.IndexOf(f.DayNames, b))
            Dim x, y As Double
            If Double.TryParse(a, x) AndAlso Double.TryParse(b, y) Then Return x.CompareTo(y)
            Return String.Compare(a, b, StringComparison.CurrentCulture)
        End Function
    End Class

    Public Class TCubeDimension
        Public Property DisplayName As String
        Public ReadOnly Property Hierarchies As New List(Of TCubeHierarchy)
    End Class

    Public Class TCubeDimensions
        Inherits List(Of TCubeDimension)
    End Class

    Friend Class TFact
        Public Members() As String
        Public Values() As Double?
    End Class

    Public Class TOLAPCube
        Inherits Component

        Public Event OnCalculateField(ByVal Sender As Object, ByVal e As TCalculateFieldArgs)
        ''' <summary>Raised when the cube is activated, deactivated or loaded; grids and charts rebuild.</summary>
        Friend Event Changed As EventHandler

        Public ReadOnly Property Measures As New TCubeMeasures
        Public ReadOnly Property Dimensions As New TCubeDimensions
        Friend ReadOnly Facts As New List(Of TFact)
        Private dtSource As DataTable
        Private blnActive As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property DataSource As DataTable
            Get
                Return dtSource
            End Get
            Set(ByVal value As DataTable)
                dtSource = value
                Facts.Clear()
            End Set
        End Property

        ''' <summary>Activating reads the data source (when there is one) into facts, raising
        ''' OnCalculateField once per row first.</summary>
        Public Property Active As Boolean
            Get
                Return blnActive
            End Get
            Set(ByVal value As Boolean)
                If value = blnActive Then Return
                If value AndAlso dtSource IsNot Nothing Then ReadFacts()
                blnActive = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Function PlainHierarchies() As List(Of TCubeHierarchy)
            Return (From d In Dimensions From h In d.Hierarchies Where h.Levels.Count = 0 Select h).ToList()
        End Function

        Private Sub ReadFacts()
            Dim lstPlain As List(Of TCubeHierarchy) = PlainHierarchies()
            For i As Integer = 0 To lstPlain.Count - 1
                lstPlain(i).Index = i
            Next
            Facts.Clear()
            For Each row As DataRow In dtSource.Rows
                RaiseEvent OnCalculateField(Me, New TCalculateFieldArgs(row))
                Dim f As New TFact With {.Members = lstPlain.Select(Function(h) h.MemberOf(row)).ToArray(),
                                         .Values = Measures.Select(Function(m) ToValue(row(m.ColumnName))).ToArray()}
                Facts.Add(f)
            Next
        End Sub

        Private Shared Function ToValue(ByVal v As Object) As Double?
            Dim d As Double
            If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
            If Double.TryParse(Convert.ToString(v, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, d) Then Return d
            Return Nothing
        End Function

        Private Function Dimension(ByVal strName As String) As TCubeDimension
            Dim d As TCubeDimension = Dimensions.Find(Function(x) x.DisplayName = strName)
            If d Is Nothing Then
                d = New TCubeDimension With {.DisplayName = strName}
                Dimensions.Add(d)
            End If
            Return d
        End Function

        Public Function AddDimension(ByVal DisplayName As String) As TCubeDimension
            Return Dimension(DisplayName)
        End Function

        Public Function AddMeasure(ByVal Table As DataTable, ByVal ColumnName As String, ByVal DisplayName As String) As TCubeMeasure
            If Not Table.Columns.Contains(ColumnName) Then Throw New ArgumentException("Column '" & ColumnName & "' is not in the table.")
            Dim m As New TCubeMeasure With {.ColumnName = ColumnName, .DisplayName = DisplayName}
            Measures.Add(m)
            Return m
        End Function

        ''' <summary>Adds a column of that type for the measure; OnCalculateField fills it row by row.</summary>
        Public Function AddCalculatedMeasure(ByVal Table As DataTable, ByVal DataType As Type, ByVal DisplayName As String) As TCubeMeasure
            If Not Table.Columns.Contains(DisplayName) Then Table.Columns.Add(DisplayName, DataType)
            Return AddMeasure(Table, DisplayName, DisplayName)
        End Function

        Public Function AddHierarchy(ByVal DimensionName As String, ByVal Table As DataTable, ByVal ColumnName As String,
                                     Optional ByVal DisplayFolder As String = "", Optional ByVal DisplayName As String = "") As TCubeHierarchy
            Return AddBIHierarchy(DimensionName, Table, If(DisplayName = "", ColumnName, DisplayName), ColumnName, TBIMembersType.ltNone)
        End Function

        ''' <summary>A hierarchy whose members are one part (year, month, ...) of a date column.</summary>
        Public Function AddBIHierarchy(ByVal DimensionName As String, ByVal Table As DataTable, ByVal DisplayName As String,
                                       ByVal ColumnName As String, ByVal MembersType As TBIMembersType) As TCubeHierarchy
            If Not Table.Columns.Contains(ColumnName) Then Throw New ArgumentException("Column '" & ColumnName & "' is not in the table.")
            Dim h As New TCubeHierarchy With {.DisplayName = DisplayName, .ColumnName = ColumnName, .BIType = MembersType}
            Dimension(DimensionName).Hierarchies.Add(h)
            Return h
        End Function

        Public Function MakeUpCompositeHierarchy(ByVal DimensionName As String, ByVal DisplayName As String, ByVal Levels As TCubeHierarchy()) As TCubeHierarchy
            Dim h As New TCubeHierarchy With {.DisplayName = DisplayName}
            h.Levels.AddRange(Levels)
            Dimension(DimensionName).Hierarchies.Add(h)
            Return h
        End Function

        Public Function MakeUpCompositeHierarchy(ByVal DimensionName As String, ByVal DisplayName As String, ByVal LevelNames As String()) As TCubeHierarchy
            Dim d As TCubeDimension = Dimension(DimensionName)
            Return MakeUpCompositeHierarchy(DimensionName, DisplayName, LevelNames.Select(Function(n) d.Hierarchies.First(Function(h) h.DisplayName = n)).ToArray())
        End Function

#Region "Offline cube"
        Public Sub SaveUncompressed(ByVal FileName As String)
            ToXml().Save(FileName)
        End Sub

        Public Sub SaveCompressed(ByVal FileName As String)
            Using fs As FileStream = File.Create(FileName), gz As New GZipStream(fs, CompressionMode.Compress)
                ToXml().Save(gz)
            End Using
        End Sub

        ''' <summary>Reads a file written by SaveCompressed or SaveUncompressed; the cube then has no data source.</summary>
        Public Sub Load(ByVal FileName As String)
            Dim b() As Byte = File.ReadAllBytes(FileName)
            Dim s As Stream = New MemoryStream(b)
            If b.Length > 1 AndAlso b(0) = &H1F AndAlso b(1) = &H8B Then s = New GZipStream(s, CompressionMode.Decompress)
            Dim x As XElement
            Using s
                x = XElement.Load(s)
            End Using
            dtSource = Nothing
            Measures.Clear()
            Dimensions.Clear()
            Facts.Clear()
            For Each e As XElement In x.Elements("Measure")
                Measures.Add(New TCubeMeasure With {.DisplayName = e.@Name, .ColumnName = e.@Column, .DefaultFormat = e.@Format,
                                                    .AggregateFunction = CType([Enum].Parse(GetType(TFunction), e.@Function), TFunction)})
            Next
            For Each e As XElement In x.Elements("Dimension")
                Dim d As TCubeDimension = Dimension(e.@Name)
                For Each eh As XElement In e.Elements("Hierarchy")
                    Dim h As New TCubeHierarchy With {.DisplayName = eh.@Name, .ColumnName = eh.@Column,
                                                      .BIType = CType([Enum].Parse(GetType(TBIMembersType), eh.@BIType), TBIMembersType)}
                    h.Levels.AddRange(eh.Elements("Level").Select(Function(l) d.Hierarchies.First(Function(c) c.DisplayName = l.Value)))
                    d.Hierarchies.Add(h)
                Next
            Next
            Dim lstPlain As List(Of TCubeHierarchy) = PlainHierarchies()
            For i As Integer = 0 To lstPlain.Count - 1
                lstPlain(i).Index = i
            Next
            For Each e As XElement In x.Elements("Row")
                Facts.Add(New TFact With {.Members = e.Elements("M").Select(Function(m) m.Value).ToArray(),
                                          .Values = e.Elements("V").Select(Function(v) If(v.Value = "", CType(Nothing, Double?), Double.Parse(v.Value, CultureInfo.InvariantCulture))).ToArray()})
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Private Function ToXml() As XElement
            Return <OfflineCube>
                       <%= From m In Measures Select <Measure Name=<%= m.DisplayName %> Column=<%= m.ColumnName %> Format=<%= m.DefaultFormat %> Function=<%= m.AggregateFunction.ToString() %>/> %>
                       <%= From d In Dimensions Select
                           <Dimension Name=<%= d.DisplayName %>>
                               <%= From h In d.Hierarchies Select
                                   <Hierarchy Name=<%= h.DisplayName %> Column=<%= If(h.ColumnName, "") %> BIType=<%= h.BIType.ToString() %>>
                                       <%= From l In h.Levels Select <Level><%= l.DisplayName %></Level> %>
                                   </Hierarchy> %>
                           </Dimension> %>
                       <%= From f In Facts Select
                           <Row>
                               <%= From m In f.Members Select <M><%= m %></M> %>
                               <%= From v In f.Values Select <V><%= If(v.HasValue, v.Value.ToString("R", CultureInfo.InvariantCulture), "") %></V> %>
                           </Row> %>
                   </OfflineCube>
        End Function
#End Region

    End Class

End Namespace

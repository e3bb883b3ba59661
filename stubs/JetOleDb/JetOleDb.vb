' Stand-in for the Jet 4.0 OLE DB provider reached through OleDbConnection/OleDbDataAdapter,
' which Mono does not implement. The "database" named by Data Source is a text file: a line
' "[table]", a tab-separated header of Name:Type (String, Int32, Double, DateTime), then one
' tab-separated line per row up to the next "[table]" or the end (an empty field is Null).
' Only "SELECT * FROM table" is answered.
Imports System.Data
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions

Namespace HelpdeskOLAPStatistics.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String = ""

        Public Sub Close()
        End Sub

        ''' <summary>The file named by Data Source in the connection string.</summary>
        Friend ReadOnly Property DataSource As String
            Get
                Dim b As New DbConnectionStringBuilder()
                b.ConnectionString = ConnectionString
                Dim v As Object = Nothing
                If b.TryGetValue("Data Source", v) Then Return CStr(v)
                Return ""
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly strSql As String
        Private ReadOnly cn As OleDbConnection

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            strSql = selectCommandText
            cn = selectConnection
        End Sub

        ''' <summary>Adds the selected table to ds and returns its row count.</summary>
        Public Function Fill(ByVal ds As DataSet) As Integer
            Dim m As Match = Regex.Match(strSql, "^\s*select\s+\*\s+from\s+\[?(\w+)\]?\s*;?\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New NotSupportedException("Only SELECT * FROM table is supported: " & strSql)
            Dim strPath As String = cn.DataSource
            If Not File.Exists(strPath) Then Throw New FileNotFoundException("Could not find file '" & strPath & "'.", strPath)

            Dim dt As DataTable = Nothing
            For Each strLine As String In File.ReadAllLines(strPath)
                If strLine.StartsWith("[") Then
                    If dt IsNot Nothing Then Exit For
                    If String.Equals(strLine.Trim("["c, "]"c), m.Groups(1).Value, StringComparison.OrdinalIgnoreCase) Then
                        dt = New DataTable(m.Groups(1).Value)
                    End If
                ElseIf dt Is Nothing OrElse strLine = "" Then
                ElseIf dt.Columns.Count = 0 Then
                    For Each strCol As String In strLine.Split(ControlChars.Tab)
                        Dim p() As String = strCol.Split(":"c)
                        dt.Columns.Add(p(0), Type.GetType("System." & If(p.Length > 1, p(1), "String")))
                    Next
                Else
                    Dim f() As String = strLine.Split(ControlChars.Tab)
                    Dim row As DataRow = dt.NewRow()
                    For i As Integer = 0 To Math.Min(f.Length, dt.Columns.Count) - 1
                        If f(i) <> "" Then row(i) = Convert.ChangeType(f(i), dt.Columns(i).DataType, CultureInfo.InvariantCulture)
                    Next
                    dt.Rows.Add(row)
                End If
            Next
            If dt Is Nothing Then Throw New InvalidOperationException("The database engine cannot find the input table or query '" & m.Groups(1).Value & "'.")
            ds.Tables.Add(dt)
            Return dt.Rows.Count
        End Function
    End Class

End Namespace

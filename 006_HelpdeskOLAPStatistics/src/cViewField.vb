''' <summary>
''' One hierarchy or measure of a saved view. ToText gives the text a view file holds for it,
''' "IsColumnField;IndexNumber;MeasurePosition;DisplayName", and FromText reads it back; the
''' display name comes last, so it may itself hold the separator.
''' </summary>
Public Class cViewField
    Public DisplayName As String = ""
    Public IsColumnField As Boolean
    Public IndexNumber As Integer
    Public MeasurePosition As Integer

    Public Function ToText() As String
        Return CStr(IsColumnField) & COLUMN_SEPARATOR & CStr(IndexNumber) & COLUMN_SEPARATOR & CStr(MeasurePosition) & COLUMN_SEPARATOR & DisplayName
    End Function

    Public Sub FromText(ByVal strText As String)
        Dim arrValue() As String = Split(strText, COLUMN_SEPARATOR, 4)
        IsColumnField = CBool(arrValue(0))
        IndexNumber = CInt(arrValue(1))
        MeasurePosition = CInt(arrValue(2))
        DisplayName = arrValue(3)
    End Sub
End Class

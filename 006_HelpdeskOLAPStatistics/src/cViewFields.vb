''' <summary>
''' A list of cViewField entries, keyed by DisplayName in dicList.
''' </summary>
Public Class cViewFields
    Public dicList As New Collection
End Class

Namespace ASP
Partial Public Class newcase_aspx
    Inherits Global._NewCase
    ' newcase.aspx (markup) inherits this class; its controls are the fields that _NewCase declares.
End Class
End Namespace

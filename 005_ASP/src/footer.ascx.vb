Namespace ASP
Partial Class footer
    Inherits System.Web.UI.UserControl

End Class
End Namespace

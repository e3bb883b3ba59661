' Stand-in for the InnovaStudio WYSIWYG editor control, which no package registry serves:
' a multi-line text box with the members that the pages use. Its Text survives a postback.
Imports System.Web.UI.WebControls

Namespace InnovaStudio
    Public Class WYSIWYGEditor
        Inherits TextBox

        Public Property scriptPath As String
        Public Property UseTab As Boolean

        Public Sub New()
            TextMode = TextBoxMode.MultiLine
        End Sub
    End Class
End Namespace

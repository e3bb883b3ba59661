' Shows the CustomerSession value in lblSessionID, and blanks the HRef of aMyCases or aNewCase
' when the request path contains myCases.aspx or newCase.aspx.
Option Explicit On

Imports System.Web.UI

Namespace ASP
Partial Class headerMyArea
    Inherits System.Web.UI.UserControl

    Public Sub Page_Load()
        Try
            If Not Session("CustomerSession") Is Nothing Then
                lblSessionID.Text = Session("CustomerSession")
            End If

            Dim requestPath As String = Request.ServerVariables("SCRIPT_NAME")
            ' InStr matches anywhere in the script path, and myCases.aspx wins if both names
            ' appear.
            If InStr(requestPath, "myCases.aspx") > 0 Then
                aMyCases.HRef = ""
            ElseIf InStr(requestPath, "newCase.aspx") > 0 Then
                aNewCase.HRef = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace

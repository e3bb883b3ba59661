' Fills the company info label from app settings, then shows one of two confirmation tables on
' first load according to the "mode" query value, or writes an error when mode is absent.
Imports System.Configuration

Partial Class _Confirmation
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            If Request.QueryString("mode") <> "" Then
                Dim cMode As String = Request.QueryString("mode")
                lblCompanyInfo.Text = Replace(ConfigurationManager.AppSettings("CompanyInfo"), "[LF]", "<BR>")

                Dim nMode As Double
                ' Non-numeric text leaves nMode at 0, so neither table's visibility changes; "2.0"
                ' still selects the second table.
                Double.TryParse(cMode, nMode)
                If nMode = 1 Then
                    tableCWS.Visible = True
                    tableCWA.Visible = False
                ElseIf nMode = 2 Then
                    tableCWS.Visible = False
                    tableCWA.Visible = True
                End If
            Else
                ' Reached when mode is missing or empty.
                Response.Write("Invalid request!")
            End If
        End If
    End Sub

End Class

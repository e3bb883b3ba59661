''' <summary>
''' Asks for a report name. Save hides the form only when the text is non-empty, while Cancel clears
''' strReportName, so an empty value means no name was given.
''' </summary>
Public Class frmReportName
    Public strReportName As String = ""

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        strReportName = ""
        Me.Hide()

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        strReportName = txtReport.Text

        If strReportName = "" Then
            MsgBox("Please enter a valid name", MsgBoxStyle.Information, "Helpdesk Statistics")
        Else
            Me.Hide()
        End If

    End Sub
End Class

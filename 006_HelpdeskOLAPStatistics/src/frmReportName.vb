''' <summary>
''' Asks for a report name and returns it in strReportName, and Save keeps the dialog open until
''' some text is entered.
''' </summary>
Public Class frmReportName
    Public strReportName As String = ""

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        ' Empty means cancelled, because Save never closes with an empty name.
        strReportName = ""
        Me.Close()

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        ' The field is set before validation, so a rejected empty entry leaves it empty.
        strReportName = txtReport.Text

        If strReportName = "" Then
            MsgBox("Please enter a valid name", MsgBoxStyle.Information, "Helpdesk Statistics")
        Else
            Me.Close()
        End If

    End Sub
End Class

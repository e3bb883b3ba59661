''' <summary>
''' Shows an error report with the build; Send hands the report to the e-mail routine.
''' </summary>
Public Class frmErrorReport

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        Call subOpenEmail(lblBuild.Text & vbNewLine & txtReport.Text)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class

Namespace My
    ' What the Application Framework's designer file gives a Windows Forms project: frmMain is
    ' the main form, and the application ends when it closes.
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.HelpdeskOLAPStatistics.frmMain
        End Sub
    End Class
End Namespace

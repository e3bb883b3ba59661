Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

''' <summary>
''' Mends two ways in which Mono's WebForms differ from .NET's, for every page of both sites
''' (web.config, httpModules):
''' - Mono writes a text area's text after the tabs that indent its tag, and the browser posts them
'''   back as part of the text, one indent more at each postback: they are taken off again.
''' - Mono's ASP.NET AJAX Timer sends no new state in an asynchronous postback, so a timer outside
'''   the updated panel that a page enables or disables there would keep its old state in the
'''   browser. The client timer takes its enabled flag and interval from a data item: one is
'''   registered for every timer, as the Timer itself does on .NET.
''' </summary>
Public Class MonoWebFormsModule
    Implements IHttpModule

    Public Sub Init(ByVal application As HttpApplication) Implements IHttpModule.Init
        AddHandler application.PreRequestHandlerExecute,
            Sub(sender As Object, e As EventArgs)
                Dim page = TryCast(application.Context.CurrentHandler, Page)
                If page Is Nothing Then Return
                AddHandler page.PreLoad, AddressOf TrimTextAreas
                AddHandler page.PreRenderComplete, AddressOf SendTimerState
            End Sub
    End Sub

    Private Shared Sub TrimTextAreas(ByVal sender As Object, ByVal e As EventArgs)
        For Each box In Descendants(DirectCast(sender, Page)).OfType(Of TextBox)()
            If box.TextMode = TextBoxMode.MultiLine Then box.Text = box.Text.TrimStart(ControlChars.Tab)
        Next
    End Sub

    Private Shared Sub SendTimerState(ByVal sender As Object, ByVal e As EventArgs)
        Dim page = DirectCast(sender, Page)
        Dim manager = ScriptManager.GetCurrent(page)
        If manager Is Nothing OrElse Not manager.IsInAsyncPostBack Then Return
        For Each ticker In Descendants(page).OfType(Of Timer)()
            manager.RegisterDataItem(ticker, "[" & LCase(CStr(ticker.Enabled)) & "," & ticker.Interval & "]", True)
        Next
    End Sub

    Private Shared Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each descendant In Descendants(child)
                Yield descendant
            Next
        Next
    End Function

    Public Sub Dispose() Implements IHttpModule.Dispose
    End Sub
End Class

Imports System.Web
Imports System.Web.UI

''' <summary>
''' Mono's ASP.NET AJAX Timer sends no new state in an asynchronous postback, so a timer outside the
''' updated panel that a page enables or disables there would keep its old state in the browser.
''' The client timer takes its enabled flag and interval from a data item: this module registers
''' one for every timer of every page in an asynchronous postback, as the Timer itself does on .NET.
''' Both sites load it (web.config, httpModules).
''' </summary>
Public Class TimerStateModule
    Implements IHttpModule

    Public Sub Init(ByVal application As HttpApplication) Implements IHttpModule.Init
        AddHandler application.PreRequestHandlerExecute,
            Sub(sender As Object, e As EventArgs)
                Dim page = TryCast(application.Context.CurrentHandler, Page)
                If page IsNot Nothing Then AddHandler page.PreRenderComplete, AddressOf SendTimerState
            End Sub
    End Sub

    Private Shared Sub SendTimerState(ByVal sender As Object, ByVal e As EventArgs)
        Dim page = DirectCast(sender, Page)
        Dim manager = ScriptManager.GetCurrent(page)
        If manager IsNot Nothing AndAlso manager.IsInAsyncPostBack Then SendTimerState(manager, page)
    End Sub

    Private Shared Sub SendTimerState(ByVal manager As ScriptManager, ByVal parent As Control)
        For Each child As Control In parent.Controls
            Dim ticker = TryCast(child, Timer)
            If ticker IsNot Nothing Then manager.RegisterDataItem(ticker, "[" & LCase(CStr(ticker.Enabled)) & "," & ticker.Interval & "]", True)
            SendTimerState(manager, child)
        Next
    End Sub

    Public Sub Dispose() Implements IHttpModule.Dispose
    End Sub
End Class

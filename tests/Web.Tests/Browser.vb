Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Web

' The tests share one running back end (and pause it in some), so they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A browser on one of the running sites (helpdesk.sh start): keeps cookies, follows redirects and
''' posts the page's form back the way a browser does (hidden fields, text boxes, selected options,
''' checked boxes), plus the fields a test gives.
''' </summary>
Public Class Browser
    ' The sites' ports: HELPDESK_PORT as helpdesk.sh takes it (technician site on it, customer site on the next).
    Private Shared ReadOnly Port As Integer = CInt(If(Environment.GetEnvironmentVariable("HELPDESK_PORT"), "8081"))
    Public Shared ReadOnly Technician As String = "http://127.0.0.1:" & Port & "/"
    Public Shared ReadOnly Customer As String = "http://127.0.0.1:" & (Port + 1) & "/"

    Private ReadOnly client As HttpClient
    Public Property Html As String = ""
    Public Property Url As Uri

    Public Sub New(site As String)
        Dim handler As New HttpClientHandler With {.CookieContainer = New CookieContainer()}
        client = New HttpClient(handler) With {.BaseAddress = New Uri(site), .Timeout = TimeSpan.FromMinutes(3)}
    End Sub

    Public Function Open(path As String) As String
        Return Receive(client.GetAsync(path).Result)
    End Function

    ''' <summary>Posts the form back; fields are "name=value" pairs that replace or add to the form's own.</summary>
    Public Function Post(ParamArray fields As String()) As String
        Return PostEvent("", fields)
    End Function

    ''' <summary>Posts the form back as a control's client-side event (__EVENTTARGET), for example a timer tick.</summary>
    Public Function PostEvent(target As String, ParamArray fields As String()) As String
        Dim values = FormFields()
        values("__EVENTTARGET") = target
        For Each field In fields
            Dim i = field.IndexOf("="c)
            values(field.Substring(0, i)) = field.Substring(i + 1)
        Next
        Dim action = HttpUtility.HtmlDecode(Regex.Match(Html, "<form[^>]*action=""([^""]*)""").Groups(1).Value)
        Return Receive(client.PostAsync(New Uri(Url, action), New FormUrlEncodedContent(values)).Result)
    End Function

    ''' <summary>Ticks the page's timer until the page shows the text (or the ticks run out); returns the page.</summary>
    Public Function TickUntil(timer As String, text As String, Optional ticks As Integer = 20) As String
        For i = 1 To ticks
            If Html.Contains(text) Then Exit For
            Threading.Thread.Sleep(1000)
            PostEvent(timer)
        Next
        Return Html
    End Function

    Private Function Receive(response As HttpResponseMessage) As String
        Url = response.RequestMessage.RequestUri
        Html = response.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    ''' <summary>What a browser would send of the current page's form.</summary>
    Public Function FormFields() As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input[^>]*>", RegexOptions.IgnoreCase)
            Dim name = Attribute(input.Value, "name"), type = Attribute(input.Value, "type").ToLower()
            If name = "" OrElse input.Value.Contains("disabled=""disabled""") Then Continue For
            If {"submit", "button", "reset", "image", "file"}.Contains(type) Then Continue For
            If (type = "checkbox" OrElse type = "radio") AndAlso Not input.Value.Contains("checked=""checked""") Then Continue For
            values(name) = If(type = "checkbox" AndAlso Attribute(input.Value, "value") = "", "on", Attribute(input.Value, "value"))
        Next
        For Each sel As Match In Regex.Matches(Html, "<select[^>]*name=""([^""]*)""[^>]*>(.*?)</select>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim options = Regex.Matches(sel.Groups(2).Value, "<option[^>]*>", RegexOptions.IgnoreCase)
            Dim chosen = options.Cast(Of Match)().FirstOrDefault(Function(o) o.Value.Contains("selected=""selected"""))
            If chosen Is Nothing AndAlso options.Count > 0 Then chosen = options(0)
            If chosen IsNot Nothing Then values(HttpUtility.HtmlDecode(sel.Groups(1).Value)) = Attribute(chosen.Value, "value")
        Next
        For Each area As Match In Regex.Matches(Html, "<textarea[^>]*name=""([^""]*)""[^>]*>(.*?)</textarea>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            values(HttpUtility.HtmlDecode(area.Groups(1).Value)) = HttpUtility.HtmlDecode(area.Groups(2).Value.TrimStart(ControlChars.Cr, ControlChars.Lf))
        Next
        Return values
    End Function

    Private Shared Function Attribute(tag As String, name As String) As String
        Return HttpUtility.HtmlDecode(Regex.Match(tag, "\s" & name & "=""([^""]*)""", RegexOptions.IgnoreCase).Groups(1).Value)
    End Function

    ''' <summary>Pauses (or resumes) the back end stand-in that helpdesk.sh started, as if it were stopped.</summary>
    Public Shared Sub PauseBackend(Optional pause As Boolean = True)
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(folder, "helpdesk.sh"))
            folder = IO.Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        Dim pid = IO.File.ReadAllText(IO.Path.Combine(folder, "run", "backend.pid")).Trim()
        Process.Start("kill", If(pause, "-STOP ", "-CONT ") & pid).WaitForExit()
    End Sub

    ''' <summary>Signs a sample technician in on the technician site.</summary>
    Public Shared Function SignedInTechnician(Optional email As String = "john.smith@helpdesk.local", Optional password As String = "john123") As Browser
        Dim b As New Browser(Technician)
        b.Open("login.aspx")
        b.Post("txtUsername=" & email, "txtPassword=" & password, "btnLogin=Login")
        Return b
    End Function

    ''' <summary>Signs a customer in on the customer site (login.aspx: e-mail only).</summary>
    Public Shared Function SignedInCustomer(Optional email As String = "alice.brown@example.com") As Browser
        Dim b As New Browser(Customer)
        b.Open("login.aspx")
        b.Post("txtEmail=" & email, "btnLogin=Login")
        Return b
    End Function
End Class

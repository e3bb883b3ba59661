' Drives the technician site's sign-in through the Browser helper, which keeps cookies between its
' Open and Post calls and exposes the last page's URL and HTML. Tests check both the page text and
' where redirects finally land, and every test builds its own Browser.
Imports Xunit

' Technicians sign in and out of the technician site.
Public Class TechnicianLoginTests
    <Fact>
    Public Sub LoginPageWithoutSessionSaysNotLoggedOn()
        Dim b As New Browser(Browser.Technician)
        Assert.Contains("You are not logged on!", b.Open("login.aspx"))
    End Sub

    <Fact>
    Public Sub WrongPasswordAndUnknownEmailAreRefused()
        Dim b As New Browser(Browser.Technician)
        b.Open("login.aspx")
        ' A known email with a wrong password and an unknown email get different messages, so both
        ' branches are checked.
        Assert.Contains("Invalid Password...", b.Post("txtUsername=john.smith@helpdesk.local", "txtPassword=wrong", "btnLogin=Login"))
        Assert.Contains("Invalid username or password!", b.Post("txtUsername=nobody@helpdesk.local", "txtPassword=john123", "btnLogin=Login"))
    End Sub

    <Fact>
    Public Sub EmptyFieldIsCaughtByItsValidator()
        Dim b As New Browser(Browser.Technician)
        b.Open("login.aspx")
        Dim page = b.Post("txtUsername=john.smith@helpdesk.local", "txtPassword=", "btnLogin=Login")
        ' The URL still ending in login.aspx shows the blank field stopped the form from moving
        ' on.
        Assert.EndsWith("login.aspx", b.Url.AbsolutePath)
        Assert.Contains("Invalid Username...", page)
    End Sub

    <Theory>
    <InlineData("john.smith@helpdesk.local", "john123")>
    <InlineData("mary.jones@helpdesk.local", "mary456")>
    Public Sub EachSampleTechnicianLandsOnHomeWithHeader(email As String, password As String)
        Dim b = Browser.SignedInTechnician(email, password)
        Assert.EndsWith("/default.aspx", b.Url.AbsolutePath)
        ' The email wrapped in ">" and "<" must appear as an element's own text in the header, not
        ' just inside an attribute.
        Assert.Contains(">" & email & "<", b.Html)
        For Each link In {"newcase.aspx", "mycases.aspx", "othercases.aspx", "login.aspx?cmd=logout"}
            Assert.Contains("href=""" & link & """", b.Html)
        Next
    End Sub

    <Fact>
    Public Sub HomeWithoutSessionRedirectsToLogin()
        Dim b As New Browser(Browser.Technician)
        b.Open("default.aspx")
        Assert.EndsWith("/login.aspx", b.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub LogoutSignsOutAndLoginWithSessionGoesHome()
        Dim b = Browser.SignedInTechnician()
        ' With a live session, opening login.aspx redirects home instead of showing the form.
        b.Open("login.aspx")
        Assert.EndsWith("/default.aspx", b.Url.AbsolutePath)
        Assert.Contains("You have successfully logged off!", b.Open("login.aspx?cmd=logout"))
        ' After logout the same cookies no longer open the home page.
        b.Open("default.aspx")
        Assert.EndsWith("/login.aspx", b.Url.AbsolutePath)
    End Sub
End Class

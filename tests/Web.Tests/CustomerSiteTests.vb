' Drives the customer site through a Browser helper that keeps the current URL and the last page
' between calls, so each test is a sequence of opens, form posts and postback events that must run
' in order. Checks are made on raw HTML substrings, so attribute order and entity encoding in the
' rendered markup are part of what is tested. Tree nodes are reached by pulling their __doPostBack
' argument out of the page with a regex and posting it back as __EVENTARGUMENT.
Imports System.Text.RegularExpressions
Imports Xunit

' The customer site: home page, customer sign-in and out, knowledge base and its printable articles.
Public Class CustomerSiteTests
    <Fact>
    Public Sub HomeShowsCustomerHeaderWithHomeCurrent()
        ' Without a sign-in, the header marks Home as current by drawing it bold and as an anchor
        ' without href, while the other sections keep their links.
        Dim page = New Browser(Browser.Customer).Open("default.aspx")
        Assert.Contains("<b>Home</b>", page)
        Assert.Contains("<a id=""TopHeader_aHome"">Home</a>", page)
        Assert.Contains("id=""TopHeader_aSupportRequest"" href=""SupportRequest.aspx""", page)
        Assert.Contains("id=""TopHeader_aCaseStatus"" href=""CaseStatus.aspx""", page)
        Assert.Contains("id=""TopHeader_aKB"" href=""KB.aspx""", page)
        Assert.Contains("<a href=""login.aspx"">Login</a>", page)
        Assert.Contains("Welcome to the Customer Web Service", page)
    End Sub

    <Fact>
    Public Sub CustomerSignsInWithEmailAndOut()
        Dim b = Browser.SignedInCustomer("bob.green@example.com")
        ' The sign-in is judged by where it lands, myCases.aspx, and by the e-mail shown between
        ' tags on that page.
        Assert.EndsWith("/myCases.aspx", b.Url.AbsolutePath)
        Assert.Contains(">bob.green@example.com<", b.Html)
        ' Signed in, the sign-in page sends the customer on to the cases.
        b.Open("login.aspx")
        Assert.EndsWith("/myCases.aspx", b.Url.AbsolutePath)
        ' Logging out goes through the same page with cmd=logout; the next open of login.aspx
        ' shows the session is really gone.
        Assert.Contains("You have successfully logged off!", b.Open("login.aspx?cmd=logout"))
        Assert.Contains("You are not logged on!", b.Open("login.aspx"))
        Assert.EndsWith("/login.aspx", b.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub EmptyEmailIsCaughtByItsValidator()
        Dim b As New Browser(Browser.Customer)
        Assert.Contains("id=""TopHeader_aKB"" href=""KB.aspx""", b.Open("login.aspx"))
        ' Staying on /login.aspx, together with the later 'not logged on' text, shows that the
        ' empty e-mail created no session.
        Dim page = b.Post("txtEmail=", "btnLogin=Login")
        Assert.EndsWith("/login.aspx", b.Url.AbsolutePath)
        Assert.Contains("Please enter your e-mail address.", page)
        Assert.Contains("You are not logged on!", b.Open("login.aspx"))
    End Sub

    <Fact>
    Public Sub KnowledgeBaseBrowsesCategoryTypeAndArticle()
        Dim b As New Browser(Browser.Customer)
        b.Open("KB.aspx")
        ' Choosing a category posts its drop-down's change event, which refills the type list with
        ' only that category's types; Email belongs to another category and must be absent.
        Dim page = b.PostEvent("ddlProblemCategory", "ddlProblemCategory=Hardware")
        Assert.Contains(">Printer</option>", page)
        Assert.Contains(">Laptop</option>", page)
        Assert.DoesNotContain(">Email</option>", page)
        page = b.PostEvent("ddlProblemType", "ddlProblemType=Printer")
        Assert.Contains("Hardware > Printer (2 articles)", page)
        Assert.Contains("(101) Printer shows offline", page)
        Assert.Contains("(102) Paper jam in tray 2", page)
        ' Clicking an article posts the tree's select event for that node.
        Dim arg = Regex.Match(page, "__doPostBack\(&#39;tvProblems&#39;,&#39;([^&]*)&#39;\)""[^>]*>\(101\)").Groups(1).Value
        page = b.PostEvent("tvProblems", "__EVENTARGUMENT=" & arg)
        Assert.Contains("<b>(101) Printer shows offline</b>", page)
        Assert.Contains("check its network cable", page)
        Assert.Contains("ShowKB.aspx?category=Hardware&type=Printer&id=101", page)

        b.PostEvent("ddlProblemCategory", "ddlProblemCategory=Software")
        page = b.PostEvent("ddlProblemType", "ddlProblemType=Office")
        ' Office under Software has no articles, so the tree shows the empty-sub-category text
        ' instead of nodes.
        Assert.Contains("(No articles available for this sub-category)", page)
    End Sub

    <Fact>
    Public Sub KeywordSearchFindsSubjectDescriptionAndType()
        Dim b As New Browser(Browser.Customer)
        b.Open("KB.aspx")
        Dim page = b.Post("txtKeywords=printer", "cmdSearch=Search")
        ' Type and subject (101, 102), description (103) and another category's description (302).
        Assert.Contains("(4 articles found!)", page)
        For Each id In {"(101)", "(102)", "(103)", "(302)"}
            Assert.Contains(id, page)
        Next
        ' A result from another category links its printable version to its own category and type.
        Dim arg = Regex.Match(page, "__doPostBack\(&#39;tvProblems&#39;,&#39;([^&]*)&#39;\)""[^>]*>\(302\)").Groups(1).Value
        Assert.Contains("ShowKB.aspx?category=Network&type=Wi-Fi&id=302", b.PostEvent("tvProblems", "__EVENTARGUMENT=" & arg))
        ' A keyword with no match repeats the search term in quotes.
        Assert.Contains("No search results found for 'zebra'", b.Post("txtKeywords=zebra", "cmdSearch=Search"))
    End Sub

    <Fact>
    Public Sub PrintableArticleOrNotAvailable()
        Dim b As New Browser(Browser.Customer)
        ' The printable page takes category, type and id from the query; an unknown id under a
        ' valid category and type gives the not-available message.
        Dim page = b.Open("showKB.aspx?category=Network&type=VPN&id=301")
        Assert.Contains("Q. VPN connection drops every few minutes", page)
        Assert.Contains("turn off power saving", page)
        Assert.Contains("The requested knowledge base is not available!", b.Open("showKB.aspx?category=Network&type=VPN&id=999"))
    End Sub
End Class

' Signs a customer in by putting the typed e-mail address into Session("CustomerSession"), and
' sends visitors who are already signed in on to myCases.aspx. FrameworkInitialize builds the
' whole control tree in code before any event runs. The tree is static HTML literals mixed with
' the header user control, a message span, the e-mail box with its required-field validator, the
' Login button and an error label, all inside one server form. Page_Load then picks one of three
' outcomes from the session value and the "cmd" query parameter. The button's click handler does
' the sign-in on a valid postback.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
    ''' <summary>
    ''' The customer sign-in page: the e-mail address given is the customer's session
    ''' (Session("CustomerSession")), which the customer pages and the my-area header read.
    ''' </summary>
    Public Class login_aspx
        Inherits System.Web.UI.Page
        Implements System.Web.SessionState.IRequiresSessionState

        Protected WithEvents TopHeader As Global.ASP.header
        Protected WithEvents span1 As HtmlGenericControl
        Protected WithEvents txtEmail As TextBox
        Protected WithEvents RequiredFieldValidator1 As RequiredFieldValidator
        Protected WithEvents btnLogin As Button
        Protected WithEvents lblMsg As Label

        Sub Page_Load()
            If Session("CustomerSession") Is Nothing Then
                ' A missing cmd parameter gives Nothing, which VB's string comparison treats as
                ' equal to "", so a request with no cmd also takes the else branch and shows the
                ' not-logged-on text.
                If Request.QueryString("cmd") <> "" Then
                    ' Encoded because the text goes into InnerHtml: a cmd of "<b>x</b>" shows as
                    ' those literal characters, not as bold markup.
                    span1.InnerHtml = Server.HtmlEncode(Request.QueryString("cmd"))
                Else
                    span1.InnerHtml = "You are not logged on!"
                End If
            Else
                ' Only the value "logout" signs the visitor out; a signed-in visitor with no cmd
                ' or any other value is redirected below instead.
                If Request.QueryString("cmd") = "logout" Then
                    Call LogOut()
                    span1.InnerHtml = "You have successfully logged off!"
                Else
                    ' Response.Redirect with one argument ends the response, so nothing after it
                    ' in this request runs.
                    Response.Redirect("myCases.aspx")
                End If
            End If
        End Sub

        Protected Sub LogOut()
            ' Clearing the item is what makes the Is Nothing test in Page_Load treat the visitor
            ' as signed out on the next request.
            Session("CustomerSession") = Nothing
        End Sub

        Protected Sub btnLogin_OnClick(ByVal sender As Object, ByVal e As EventArgs)
            ' IsValid reflects RequiredFieldValidator1, which fails when the box is empty or holds
            ' only whitespace; no other check is made on the address.
            If Page.IsValid Then
                Session("CustomerSession") = txtEmail.Text
                Response.Redirect("myCases.aspx")
            Else
                lblMsg.Text = "Please enter your e-mail address."
            End If
        End Sub

        Public Sub New()
            Me.AppRelativeVirtualPath = "~/login.aspx"
            Server.ScriptTimeout = 30000000
        End Sub

        Private Function __BuildControlTopHeader() As Global.ASP.header
            Dim ctrl As New Global.ASP.header()
            TopHeader = ctrl
            ctrl.InitializeAsUserControl(Me.Page)
            ctrl.ID = "TopHeader"
            Return ctrl
        End Function

        Private Function __BuildControlspan1() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            span1 = ctrl
            ctrl.ID = "span1"
            Return ctrl
        End Function

        Private Function __BuildControltxtEmail() As TextBox
            Dim ctrl As TextBox = New TextBox()
            txtEmail = ctrl
            ' The theme skin is applied before ID and Width are set, so these explicit values win
            ' over anything the skin sets.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtEmail"
            ctrl.Width = New Unit(232.0, UnitType.Pixel)
            Return ctrl
        End Function

        Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
            Dim ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            RequiredFieldValidator1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ErrorMessage = "*"
            ctrl.Display = ValidatorDisplay.Dynamic
            ' This must match the ID given to the text box, because the validator looks up its
            ' target by ID in the same naming container.
            ctrl.ControlToValidate = "txtEmail"
            ctrl.ID = "RequiredFieldValidator1"
            Return ctrl
        End Function

        Private Function __BuildControlbtnLogin() As Button
            Dim ctrl As Button = New Button()
            btnLogin = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnLogin"
            ctrl.Text = "Login"
            ' The click is wired here in code; without this line the button would still post back,
            ' but btnLogin_OnClick would never run.
            AddHandler ctrl.Click, AddressOf btnLogin_OnClick
            Return ctrl
        End Function

        Private Function __BuildControllblMsg() As Label
            Dim ctrl As Label = New Label()
            lblMsg = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMsg"
            Return ctrl
        End Function

        ''' <summary>
        ''' The Button needs a server form around it to post back, and the order of the
        ''' AddParsedSubObject calls below is the order in which the pieces render.
        ''' </summary>
        Private Function __BuildControl__control2() As HtmlForm
            Dim form As HtmlForm = New HtmlForm()
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <table width=""800px"" cellspacing=""0"">" & vbCrLf & "        <tr><td>" & vbCrLf))
            parser.AddParsedSubObject(__BuildControlTopHeader())
            parser.AddParsedSubObject(New LiteralControl("        </td></tr>" & vbCrLf & "        <tr><td align=""right""><b>"))
            parser.AddParsedSubObject(__BuildControlspan1())
            parser.AddParsedSubObject(New LiteralControl("</b></td></tr>" & vbCrLf & "        <tr><td align=""center""><br />" & vbCrLf & "            <table cellpadding=""4"">" & vbCrLf & "                <tr><td colspan=""2""><b>Customer Login</b><br />Enter your e-mail address to see your cases and submit support requests.</td></tr>" & vbCrLf & "                <tr><td>E-mail address:</td><td>"))
            parser.AddParsedSubObject(__BuildControltxtEmail())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            parser.AddParsedSubObject(__BuildControlRequiredFieldValidator1())
            parser.AddParsedSubObject(New LiteralControl("</td></tr>" & vbCrLf & "                <tr><td></td><td>"))
            parser.AddParsedSubObject(__BuildControlbtnLogin())
            parser.AddParsedSubObject(New LiteralControl("</td></tr>" & vbCrLf & "                <tr><td colspan=""2""><font color=""red"">"))
            parser.AddParsedSubObject(__BuildControllblMsg())
            parser.AddParsedSubObject(New LiteralControl("</font></td></tr>" & vbCrLf & "            </table>" & vbCrLf & "        </td></tr>" & vbCrLf & "    </table>" & vbCrLf))
            Return form
        End Function

        Private Sub __BuildControlTree(ByVal ctrl As login_aspx)
            ' Culture is set up before any control is created or given its text.
            InitializeCulture()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf & "<head><title>Customer Login</title></head>" & vbCrLf & "<body style=""font-family: Tahoma; font-size: 8pt"">"))
            parser.AddParsedSubObject(__BuildControl__control2())
            parser.AddParsedSubObject(New LiteralControl("</body>" & vbCrLf & "</html>"))
        End Sub

        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            __BuildControlTree(Me)
            ' Runs after the tree is built, and marks form, query string and cookies for checking
            ' when they are first read, so markup-like input (for example in cmd) makes the later
            ' read in Page_Load throw instead of returning the value.
            Request.ValidateInput()
        End Sub

        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace

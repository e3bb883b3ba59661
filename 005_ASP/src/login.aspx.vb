' Serves a logon page that checks an e-mail and password against a Technicians XML file in the Bin
' folder. On success it signs the user in with a forms authentication cookie and also stores the
' e-mail under the session key "MySession". Page_Load reads that session key and the "cmd" query
' value to show a status message, sign the user out, or send an already signed-in user to
' default.aspx. The Login button's handler calls IsValidTechnician, which finds the technician
' node through an XPath quoted by XPathLiteral and compares the typed password with fncDecrypt of
' the stored attribute. FrameworkInitialize builds the control tree from string-resource slices
' and builder functions, one of which wires the click handler.
Imports System.Xml
Imports System.IO
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Web.HttpServerUtility
Imports System.Web.Security

Namespace ASP
    ''' <summary>
    ''' Implements IRequiresSessionState so Session is available; both Page_Load and
    ''' btnLogin_OnClick depend on the "MySession" entry.
    ''' </summary>
    Public Class login_aspx
        Inherits System.Web.UI.Page
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Status line at the top of the form; only Page_Load writes to it.
        ''' </summary>
        Protected WithEvents span1 As HtmlGenericControl
        Protected WithEvents txtUsername As TextBox
        Protected WithEvents RequiredFieldValidator1 As RequiredFieldValidator
        Protected WithEvents txtPassword As TextBox
        Protected WithEvents RequiredFieldValidator2 As RequiredFieldValidator
        Protected WithEvents btnLogin As Button
        ''' <summary>
        ''' Error text target written by IsValidTechnician and by btnLogin_OnClick when validation
        ''' fails.
        ''' </summary>
        Protected WithEvents lblMsg As Label

        ''' <summary>
        ''' Shared fields are set by the first constructed instance and then reused by every later
        ''' request in the same application domain.
        ''' </summary>
        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' Four cases: no session with a cmd value echoes that value; no session without one shows
        ''' the not-logged-on text; a session with cmd=logout signs out; any other signed-in request
        ''' is redirected.
        ''' </summary>
        Sub Page_Load()
            If Session("MySession") Is Nothing Then
                If Request.QueryString("cmd") <> "" Then
                    ' The query value is HTML-encoded because it is written into markup, so a
                    ' value such as <b> appears as literal text.
                    span1.InnerHtml = Server.HtmlEncode(Request.QueryString("cmd"))
                Else
                    span1.InnerHtml = "You are not logged on!"
                End If
            Else
                If Request.QueryString("cmd") = "logout" Then
                    Call LogOut()
                    span1.InnerHtml = "You have successfully logged off!"
                Else
                    ' A signed-in user never sees the form unless the request asks to log out.
                    Response.Redirect("default.aspx")
                End If
            End If
        End Sub

        ''' <summary>
        ''' Clears both the forms cookie and the session entry, because Page_Load decides signed-in
        ''' state from the session key alone.
        ''' </summary>
        Protected Sub LogOut()
            FormsAuthentication.SignOut()
            Session("MySession") = Nothing
        End Sub

        ''' <summary>
        ''' Returns True only when the file exists, the document has child nodes, a Technician with
        ''' the lowercased e-mail exists and the decoded password equals the typed one. A missing
        ''' password or an unknown e-mail sets lblMsg, but a missing or empty file just returns
        ''' False with no message.
        ''' </summary>
        Private Function IsValidTechnician(ByVal strUserEmail As String, ByVal strPassword As String) As Boolean
            Dim blnRet As Boolean = False
            ' MapPath(".") resolves the current request's folder, so the file is looked up in a
            ' Bin folder beside the page.
            Dim strTechFileName As String = Server.MapPath(".") & "\Bin\Technicians.xml"
            Dim srcFile As FileInfo = New FileInfo(strTechFileName)
            If srcFile.Exists Then
                Dim XMLQueryReader As XmlNodeList
                Dim XMLCustList As XmlDocument = New XmlDocument
                ' With no resolver the loader does not fetch external DTDs or entities referenced
                ' by the file.
                XMLCustList.XmlResolver = Nothing
                XMLQueryReader = Nothing
                XMLCustList.Load(strTechFileName)
                If XMLCustList.ChildNodes.Count > 0 Then
                    ' The e-mail is lowercased before matching, so stored email attributes must be
                    ' lowercase to be found. XPathLiteral quotes it so that quote characters in
                    ' the input cannot alter the expression.
                    XMLQueryReader = XMLCustList.SelectNodes("//Technicians/Technician[@email=" & XPathLiteral(LCase(strUserEmail)) & "]")
                    If Not XMLQueryReader Is Nothing Then
                        If XMLQueryReader.Count > 0 Then
                            Dim XMLCustNode As XmlNode
                            ' Only the first match is used when several technicians share an
                            ' e-mail.
                            XMLCustNode = XMLQueryReader.Item(0)
                            ' The node must carry a password attribute; if it is absent,
                            ' Attributes returns Nothing and reading Value throws.
                            If fncDecrypt(XMLCustNode.Attributes("password").Value) = strPassword Then
                                blnRet = True
                            Else
                                lblMsg.Text = "Invalid Password..."
                            End If
                            XMLCustNode = Nothing
                        Else
                            lblMsg.Text = "Invalid username or password!"
                        End If
                    End If
                End If
            End If
            srcFile = Nothing
            Return blnRet
        End Function

        ''' <summary>
        ''' XPath 1.0 string literals have no escape, so this picks whichever quote character the
        ''' value lacks. When both occur, it splits on apostrophes inside concat(). For example,
        ''' O'"x becomes concat('O',"'",'"x'), and Nothing becomes ''.
        ''' </summary>
        Private Function XPathLiteral(ByVal strValue As String) As String
            If strValue Is Nothing Then Return "''"
            If strValue.IndexOf("'"c) < 0 Then Return "'" & strValue & "'"
            If strValue.IndexOf(""""c) < 0 Then Return """" & strValue & """"
            Return "concat('" & strValue.Replace("'", "',""'"",'") & "')"
        End Function

        ''' <summary>
        ''' Wired to the button by AddHandler in __BuildControlbtnLogin. Page.IsValid is False when
        ''' either required-field validator finds its box empty.
        ''' </summary>
        Protected Sub btnLogin_OnClick(ByVal sender As Object, ByVal e As EventArgs)
            If Page.IsValid Then
                Dim strPassword As String
                Dim strUserEmail As String = txtUsername.Text
                strPassword = txtPassword.Text
                If IsValidTechnician(strUserEmail, strPassword) Then
                    ' The True argument makes the cookie persistent. The session key is what
                    ' Page_Load later checks to redirect signed-in users.
                    FormsAuthentication.SetAuthCookie(strUserEmail, True)
                    Session("MySession") = strUserEmail
                    Response.Redirect("default.aspx")
                End If
            Else
                lblMsg.Text = "Invalid Username..."
            End If
        End Sub

        ''' <summary>
        ''' Walks the text in three-character groups from position 1 and replaces each group that
        ''' matches a case with a single character. A group that matches no case is appended
        ''' unchanged; this includes a short final group, because Mid returns only what remains. For
        ''' example, seven characters give groups at positions 1, 4 and 7, the last holding one
        ''' character. Empty input skips the loop and returns an empty string.
        ''' </summary>
        Private Function fncDecrypt(ByVal vText As String) As String
            Dim intLoop As Integer
            Dim strReturn, fncText As String
            strReturn = ""
            For intLoop = 0 + 1 To Len(vText) Step 3
                fncText = Mid(vText, intLoop, 3)
                Select Case fncText
                    Case "coe"
                        fncText = "a"
                    Case "wer"
                        fncText = "b"
                    Case "ibq"
                        fncText = "c"
                    Case "am7"
                        fncText = "d"
                    Case "pm1"
                        fncText = "e"
                    Case "mop"
                        fncText = "f"
                    Case "9v4"
                        fncText = "g"
                    Case "qu6"
                        fncText = "h"
                    Case "zxc"
                        fncText = "i"
                    Case "4mp"
                        fncText = "j"
                    Case "f88"
                        fncText = "k"
                    Case "qe2"
                        fncText = "l"
                    Case "vbn"
                        fncText = "m"
                    Case "qwt"
                        fncText = "n"
                    Case "pl5"
                        fncText = "o"
                    Case "13s"
                        fncText = "p"
                    Case "c%l"
                        fncText = "q"
                    Case "w$w"
                        fncText = "r"
                    Case "6a@"
                        fncText = "s"
                    Case "!2&"
                        fncText = "t"
                    Case "(=c"
                        fncText = "u"
                    Case "wvf"
                        fncText = "v"
                    Case "dp0"
                        fncText = "w"
                    Case "w$-"
                        fncText = "x"
                    Case "vn&"
                        fncText = "y"
                    Case "c*4"
                        fncText = "z"
                    Case "aq@"
                        fncText = "1"
                    Case "902"
                        fncText = "2"
                    Case "2.&"
                        fncText = "3"
                    Case "/w!"
                        fncText = "4"
                    Case "|pq"
                        fncText = "5"
                    Case "ml|"
                        fncText = "6"
                    Case "t'?"
                        fncText = "7"
                    Case ">^s"
                        fncText = "8"
                    Case "<s^"
                        fncText = "9"
                    Case ";&c"
                        fncText = "0"

                    Case "$)c"
                        fncText = "A"
                    Case "-gt"
                        fncText = "B"
                    Case "|p*"
                        fncText = "C"
                    ' The doubled quote is one quote character, so this group is still three
                    ' characters long.
                    Case "1""r"
                        fncText = "D"
                    Case "c>:"
                        fncText = "E"
                    Case "@+x"
                        fncText = "F"
                    Case "v^a"
                        fncText = "G"
                    Case "]eE"
                        fncText = "H"
                    Case "aP0"
                        fncText = "I"
                    Case "{=1"
                        fncText = "J"
                    Case "cWv"
                        fncText = "K"
                    Case "cDc"
                        fncText = "L"
                    Case "*,!"
                        fncText = "M"
                    ' The doubled quote makes this a three-character group ending in a quote.
                    Case "fW"""
                        fncText = "N"
                    Case ".?T"
                        fncText = "O"
                    Case "%<8"
                        fncText = "P"
                    Case "@:a"
                        fncText = "Q"
                    Case "&c$"
                        fncText = "R"
                    Case "WnY"
                        fncText = "S"
                    Case "{Sh"
                        fncText = "T"
                    Case "_%M"
                        fncText = "U"
                    Case "}'$"
                        fncText = "V"
                    Case "QlU"
                        fncText = "W"
                    Case "Im^"
                        fncText = "X"
                    Case "l|P"
                        fncText = "Y"
                    Case ".>#"
                        fncText = "Z"

                    Case "\""]"
                        fncText = "!"
                    Case "cY,"
                        fncText = "@"
                    Case "x%B"
                        fncText = "#"
                    Case "a*v"
                        fncText = "$"
                    Case "'&T"
                        fncText = "%"
                    Case ";%R"
                        fncText = "^"
                    Case "eG_"
                        fncText = "&"
                    Case "Z/e"
                        fncText = "*"
                    Case "rG\"
                        fncText = "("
                    Case "]*F"
                        fncText = ")"
                    Case "@B*"
                        fncText = "_"
                    Case "+Hc"
                        fncText = "-"
                    Case "&|D"
                        fncText = "="
                    Case "(:#"
                        fncText = "+"
                    Case "SlW"
                        fncText = "["
                    Case "'QB"
                        fncText = "]"
                    Case "{D>"
                        fncText = "{"
                    Case "+c%"
                        fncText = "}"
                    Case "(s:"
                        fncText = ":"
                    Case "^a("
                        fncText = ";"
                    Case "16."
                        fncText = "'"
                    Case "s.*"
                        fncText = """"
                    Case "&?W"
                        fncText = ","
                    Case "GPQ"
                        fncText = "."
                    Case "SK*"
                        fncText = "<"
                    Case "RL^"
                        fncText = ">"
                    Case "40C"
                        fncText = "/"
                    Case "?#9"
                        fncText = "?"
                    Case "_?/"
                        fncText = "\"
                    Case "(_@"
                        fncText = "|"
                    Case "=#B"
                        fncText = " "
                End Select
                ' Unmatched groups reach here unchanged because Select Case has no Case Else.
                strReturn = strReturn & fncText
            Next
            fncDecrypt = strReturn
        End Function

        ''' <summary>
        ''' Sets the virtual path on every instance. It reads the string resource and builds the
        ''' file dependency list only while __initialized is False.
        ''' </summary>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/login.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' A one-element array whose only dependency is the page's own markup file.
                Dim dependencies As String() = New String(0) {}
                dependencies(0) = "~/login.aspx"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' Runs on every construction, not only for the first instance.
            Server.ScriptTimeout = 30000000
        End Sub

        Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
            Get
                ' Casts Context.Profile to DefaultProfile for typed access.
                Return CType(Context.Profile, System.Web.Profile.DefaultProfile)
            End Get
        End Property

        Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
            Get
                Return Context.ApplicationInstance
            End Get
        End Property

        ''' <summary>
        ''' Each builder assigns its field before configuring the control, so the WithEvents field
        ''' and the control in the tree are the same instance.
        ''' </summary>
        Private Function __BuildControlspan1() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            span1 = ctrl
            ctrl.ID = "span1"
            Return ctrl
        End Function

        Private Function __BuildControltxtUsername() As TextBox
            Dim ctrl As TextBox = New TextBox()
            txtUsername = ctrl
            ' Applies the page theme's skin before the explicit properties below, so those
            ' properties take precedence.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtUsername"
            ctrl.CssClass = "StandardInput"
            ctrl.Width = New Unit(232.0, UnitType.Pixel)
            Return ctrl
        End Function

        Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
            Dim ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            RequiredFieldValidator1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ErrorMessage = "*"
            ctrl.Display = ValidatorDisplay.Dynamic
            ' Validates by control ID, so the ID must equal the TextBox ID set in
            ' __BuildControltxtUsername.
            ctrl.ControlToValidate = "txtUsername"
            ctrl.ID = "RequiredFieldValidator1"
            Return ctrl
        End Function

        Private Function __BuildControltxtPassword() As TextBox
            Dim ctrl As TextBox = New TextBox()
            txtPassword = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtPassword"
            ctrl.CssClass = "StandardInput"
            ' Password mode keeps the typed value masked and out of the re-rendered markup.
            ctrl.TextMode = TextBoxMode.Password
            ctrl.Width = New Unit(232.0, UnitType.Pixel)
            Return ctrl
        End Function

        Private Function __BuildControlRequiredFieldValidator2() As RequiredFieldValidator
            Dim ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            RequiredFieldValidator2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ErrorMessage = "*"
            ctrl.Display = ValidatorDisplay.Dynamic
            ' Must match the ID set in __BuildControltxtPassword.
            ctrl.ControlToValidate = "txtPassword"
            ctrl.ID = "RequiredFieldValidator2"
            Return ctrl
        End Function

        Private Function __BuildControlbtnLogin() As Button
            Dim ctrl As Button = New Button()
            btnLogin = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnLogin"
            ctrl.CssClass = "button"
            ctrl.Text = "Login"
            ctrl.Height = New Unit(26.0, UnitType.Pixel)
            ctrl.Width = New Unit(74.0, UnitType.Pixel)
            ' The handler has no Handles clause, so this line is the only connection between Click
            ' and btnLogin_OnClick.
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
        ''' The order of AddParsedSubObject calls is the render order. The resource slices are
        ''' (offset, length) pairs laid end to end: 515+1428=1943, 1943+544=2487, 2487+444=2931,
        ''' 2931+515=3446 and 3446+1147=4593.
        ''' </summary>
        Private Function __BuildControl__control2() As HtmlForm
            Dim form As HtmlForm = New HtmlForm()
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <table class=""style2"" bgcolor=""White"" cellspacing=""0"">" & vbCrLf & "        <tr>" & vbCrLf & "            <td align=""center"">" & vbCrLf & "                    <p align=""right"" style=""font-family: Tahoma; font-size: xx-small; font-weight: 700"">" & vbCrLf & "                        "))
            parser.AddParsedSubObject(__BuildControlspan1())
            ' Static markup between the status span and the username box comes from the string
            ' resource rather than a literal.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(515, 1428, True))
            parser.AddParsedSubObject(__BuildControltxtUsername())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(__BuildControlRequiredFieldValidator1())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1943, 544, True))
            parser.AddParsedSubObject(__BuildControltxtPassword())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            parser.AddParsedSubObject(__BuildControlRequiredFieldValidator2())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2487, 444, True))
            parser.AddParsedSubObject(__BuildControlbtnLogin())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2931, 515, True))
            parser.AddParsedSubObject(__BuildControllblMsg())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3446, 1147, True))
            Return form
        End Function

        ''' <summary>
        ''' Calls InitializeCulture before any control is added. The page then receives leading
        ''' markup, the form, and the closing tags.
        ''' </summary>
        Private Sub __BuildControlTree(ByVal ctrl As login_aspx)
            InitializeCulture()
            Dim parser As IParserAccessor = ctrl
            ' Continues the slice sequence at 4593, where the form's last slice ended.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4593, 823, True))
            parser.AddParsedSubObject(__BuildControl__control2())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "</body>" & vbCrLf & "</html>"))
        End Sub

        ''' <summary>
        ''' The resource pointer must be set before __BuildControlTree, because the resource-based
        ''' literal controls read from it. The dependencies are added after the tree exists.
        ''' </summary>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
        End Sub

        Public Overrides Function GetTypeHashCode() As Integer
            ' Returns a fixed value for this page type.
            Return -1761083021
        End Function

        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' Passes the request straight to the base Page processing, which raises Page_Load and
            ' the click event.
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace

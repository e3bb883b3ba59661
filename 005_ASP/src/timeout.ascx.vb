' Renders a user control made of two string-resource markup slices around an inline-styled span
' named span3. No code in the control writes span3's content. The constructor loads the shared
' resource once, and FrameworkInitialize points at it before building the tree.
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
    Public Class timeout
        Inherits System.Web.UI.UserControl

        Protected WithEvents span3 As HtmlGenericControl

        ''' <summary>
        ''' Shared, so only the first instance reads the resource.
        ''' </summary>
        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object

        Public Sub New()
            Me.AppRelativeVirtualPath = "~/timeout.ascx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                __initialized = True
            End If
        End Sub

        Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
            Get
                Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
            End Get
        End Property

        ''' <summary>
        ''' Returning False turns off name-based event wiring, so methods such as Page_Load are not
        ''' hooked up automatically.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
            Get
                Return Me.Context.ApplicationInstance
            End Get
        End Property

        Private Function __BuildControlspan3() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            span3 = ctrl
            ctrl.ID = "span3"
            ' Sets the style through IAttributeAccessor, so it renders as a raw style attribute on
            ' the span.
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "font-family: Tahoma; font-size: 8pt; width: 70px")
            Return ctrl
        End Function

        Private Sub __BuildControlTree(ByVal ctrl As timeout)
            Dim parser As IParserAccessor = ctrl
            ' Slices run end to end: 5416+505=5921, then 888 characters follow the span.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5416, 505, True))
            parser.AddParsedSubObject(__BuildControlspan3())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5921, 888, True))
        End Sub

        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' The pointer must be set before __BuildControlTree reads the slices.
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
        End Sub
    End Class
End Namespace

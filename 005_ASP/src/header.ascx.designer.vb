Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class header
    
    '''<summary>
    '''lblSessionID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblSessionID As Global.System.Web.UI.WebControls.Label
    
    '''<summary>
    '''aHome control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents aHome As Global.System.Web.UI.HtmlControls.HtmlAnchor
    
    '''<summary>
    '''aNew control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents aNew As Global.System.Web.UI.HtmlControls.HtmlAnchor
    
    '''<summary>
    '''aCases control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents aCases As Global.System.Web.UI.HtmlControls.HtmlAnchor
    
    '''<summary>
    '''aOtherCases control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents aOtherCases As Global.System.Web.UI.HtmlControls.HtmlAnchor
    
    '''<summary>
    '''spanTitle control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents spanTitle As Global.System.Web.UI.HtmlControls.HtmlGenericControl
End Class
End Namespace

Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class tpCentrum

    '''<summary>
    '''bASPxHyperLink1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxHyperLink1 As Global.EcoSun.Web.bASPxHyperLink

    '''<summary>
    '''bASPxHyperLink2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxHyperLink2 As Global.EcoSun.Web.bASPxHyperLink

    '''<summary>
    '''bASPxHyperLink3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxHyperLink3 As Global.EcoSun.Web.bASPxHyperLink
End Class
End Namespace

Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class frmDefault

    '''<summary>
    '''bASPxImage2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxImage2 As Global.EcoSun.Web.bASPxImage

    '''<summary>
    '''bASPxImage1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxImage1 As Global.EcoSun.Web.bASPxImage

    '''<summary>
    '''bASPxLabelDemo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabelDemo As Global.EcoSun.Web.bASPxLabel
End Class
End Namespace

Namespace EcoSun.Web
Partial Public Class tpEdit

    '''<summary>
    '''EditControl control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents EditControl As Global.EcoSun.Web.ucEdit
End Class
End Namespace

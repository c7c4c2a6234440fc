Namespace EcoSun.Web
Partial Public Class StromObjectu

    '''<summary>
    '''bASPxLabel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabel1 As bASPxLabel

    '''<summary>
    '''ASPxTreeList1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxTreeList1 As DevExpress.Web.ASPxTreeList.ASPxTreeList
End Class
End Namespace

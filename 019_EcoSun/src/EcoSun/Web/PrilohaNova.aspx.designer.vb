Option Strict On
Option Explicit On

Namespace EcoSun.Web
Partial Public Class DetailPrilohaNova

    '''<summary>
    '''tpEditPrilohaNova1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents tpEditPrilohaNova1 As Global.EcoSun.Web.tpEditPrilohaNova
End Class
End Namespace

Option Strict On
Option Explicit On

Namespace EcoSun.Web
Partial Public Class ucGridViewPanel

    '''<summary>
    '''SunTitlePanel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SunTitlePanel1 As Global.EcoSun.Web.SunTitlePanel

    '''<summary>
    '''ASPxMenu1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxMenu1 As Global.DevExpress.Web.ASPxMenu.ASPxMenu

    '''<summary>
    '''bASPxLabelInfo2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents bASPxLabelInfo2 As Global.EcoSun.Web.bASPxLabelInfo

    '''<summary>
    '''ASPxGridViewSun control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents ASPxGridViewSun As Global.EcoSun.Web.bASPxGridView

    '''<summary>
    '''ASPxCallback1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents ASPxCallback1 As Global.DevExpress.Web.ASPxCallback.ASPxCallback

    '''<summary>
    '''XpoDataSourceSun control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents XpoDataSourceSun As Global.EcoSun.Web.bXpoDataSource

    '''<summary>
    '''pmColumnMenu control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Public WithEvents pmColumnMenu As Global.DevExpress.Web.ASPxMenu.ASPxPopupMenu
End Class
End Namespace

Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class EcoSun

    '''<summary>
    '''Head1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead

    '''<summary>
    '''webEcoSunMasterPage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents webEcoSunMasterPage As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''bASPxLabelDemo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabelDemo As Global.EcoSun.Web.bASPxLabel

    '''<summary>
    '''ASPxLabelPrihlasenyUzivatel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxLabelPrihlasenyUzivatel As Global.DevExpress.Web.ASPxEditors.ASPxLabel

    '''<summary>
    '''ASPxHyperLinkLogout control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxHyperLinkLogout As Global.DevExpress.Web.ASPxEditors.ASPxHyperLink

    '''<summary>
    '''ASPxNavBar1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxNavBar1 As Global.DevExpress.Web.ASPxNavBar.ASPxNavBar

    '''<summary>
    '''uInfoPanelCentrum1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents uInfoPanelCentrum1 As Global.EcoSun.Web.uInfoPanelCentrum

    '''<summary>
    '''ContentPlaceHolderEcoSunMaster control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ContentPlaceHolderEcoSunMaster As Global.System.Web.UI.WebControls.ContentPlaceHolder

    '''<summary>
    '''bASPxImageLogoCRM control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxImageLogoCRM As Global.EcoSun.Web.bASPxImage
End Class
End Namespace

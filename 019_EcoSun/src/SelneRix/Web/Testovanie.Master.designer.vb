Option Strict On
Option Explicit On


Namespace SelneRix.Web
Partial Public Class Testovanie
    
    '''<summary>
    '''Head1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead
    
    '''<summary>
    '''TestovanieMaster control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TestovanieMaster As Global.System.Web.UI.HtmlControls.HtmlForm
    
    '''<summary>
    '''ContentPlaceHolderSelneRixMaster control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ContentPlaceHolderSelneRixMaster As Global.System.Web.UI.WebControls.ContentPlaceHolder
    
    '''<summary>
    '''bASPxLabelPodpis control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxLabelPodpis As Global.SelneRix.Web.bASPxLabel
    
    '''<summary>
    '''ASPxLabelPrihlasenyUzivatel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ASPxLabelPrihlasenyUzivatel As Global.SelneRix.Web.bASPxLabel
    
    '''<summary>
    '''bASPxHyperLinkZmenaHesla control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents bASPxHyperLinkZmenaHesla As Global.SelneRix.Web.bASPxHyperLink
End Class
End Namespace

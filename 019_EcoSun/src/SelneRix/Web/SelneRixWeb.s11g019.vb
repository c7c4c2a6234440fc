Namespace SelneRix.Web
    ' The SelneRix names of the web controls that stand only in EcoSun.Web (the older SelneRix pages' designers and
    ' templates name them in SelneRix.Web): each is the EcoSun.Web control under its SelneRix name.
    Public Class bASPxButton : Inherits Global.EcoSun.Web.bASPxButton : End Class
    Public Class bASPxCheckBox : Inherits Global.EcoSun.Web.bASPxCheckBox : End Class
    Public Class bASPxComboBox : Inherits Global.EcoSun.Web.bASPxComboBox : End Class
    Public Class bASPxGridLookup : Inherits Global.EcoSun.Web.bASPxGridLookup : End Class
    Public Class bASPxHyperLink : Inherits Global.EcoSun.Web.bASPxHyperLink : End Class
    Public Class bASPxLabel : Inherits Global.EcoSun.Web.bASPxLabel : End Class
    Public Class bASPxMemo : Inherits Global.EcoSun.Web.bASPxMemo : End Class
    Public Class bASPxPageControlEdit : Inherits Global.EcoSun.Web.bASPxPageControlEdit : End Class
    Public Class bASPxTextBox : Inherits Global.EcoSun.Web.bASPxTextBox : End Class
    Public Class bXpoDataSource : Inherits Global.EcoSun.Web.bXpoDataSource : End Class
    Public Class ucEditMenuControl : Inherits Global.EcoSun.Web.ucEditMenuControl : End Class
    Public Class ucHtmlEditor : Inherits Global.EcoSun.Web.ucHtmlEditor : End Class
    Public Class tpEdit : Inherits Global.EcoSun.Web.tpEdit : End Class
End Namespace

' The SelneRix settings and log-out pages' designers name these three without a namespace.
Public Class bASPxLabel : Inherits Global.EcoSun.Web.bASPxLabel : End Class
Public Class bASPxComboBox : Inherits Global.EcoSun.Web.bASPxComboBox : End Class
Public Class bASPxButton : Inherits Global.EcoSun.Web.bASPxButton : End Class

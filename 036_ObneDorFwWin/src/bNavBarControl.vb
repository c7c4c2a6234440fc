' A toolbox-visible NavBarControl subclass whose constructor only calls the base constructor.
Imports System.ComponentModel
<System.Drawing.ToolboxBitmapAttribute(GetType(DevExpress.XtraNavBar.NavBarControl)), System.ComponentModel.ToolboxItem(True)> Public Class bNavBarControl
    Inherits DevExpress.XtraNavBar.NavBarControl

    Public Sub New()
        MyBase.New()
    End Sub

End Class

' Hidden fields that seed values readable on the client. The base stores dieta, and the Tab
' variant adds EditPage and MainPage at -1, an empty FocusOid and PopisAktivity, and is reachable
' in script as hfMain.
Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Web.UI
Imports DevExpress.XtraScheduler
Imports DevExpress.Web.ASPxHiddenField

Namespace EcoSun.Web
Public Class bAspxHiddenField
    Inherits DevExpress.Web.ASPxHiddenField.ASPxHiddenField

    Public Sub New()
        MyBase.New()
        Me.Set("dieta", VariantType.Null)
    End Sub
    
End Class

Public Class bAspxHiddenFieldTab
    Inherits bAspxHiddenField

    Public Sub New()
        MyBase.New()
        Me.Set("EditPage", -1)
        Me.Set("MainPage", -1)
        Me.Set("FocusOid", "")
        Me.Set("PopisAktivity", "0")
        Me.ClientInstanceName = "hfMain"
    End Sub

End Class

End Namespace

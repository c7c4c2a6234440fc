' Replaces the default New item with Pridat, which opens the new-attachment page.
Namespace EcoSun.Web
Public Class menuPrilohy
    Inherits menuDefault
    Sub New(ByVal EditMod As Boolean)
        MyBase.New(EditMod)

    End Sub

    Public Overrides Sub PridajPolozkyMenu()

        pol = GetstrucMenu()
        pol.Meno = "Pridat"
        pol.Text = "Pridať"
        pol.ObrazokUrl = "~/Images/Paper_Clip.png"
        pol.JavaScript = "OpenWindow('DetailPrilohaNova.aspx',1,'');"
        pol.Rodic = "New"
        ' Nahradnik makes CreateMenuSun overwrite the New item in place instead of adding a child
        ' under it.
        pol.Nahradnik = True
        Vrat.Add(pol)
    End Sub
End Class
End Namespace

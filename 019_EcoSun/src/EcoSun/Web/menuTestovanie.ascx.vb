Namespace EcoSun.Web
Public Class menuTestovanie
    Inherits menuDefault
    Sub New(ByVal EditMod As Boolean)
        MyBase.New(EditMod)
    End Sub
    ''' <summary>
    ''' Only an attachments item; the rest are the standard items.
    ''' </summary>
    Public Overrides Sub PridajPolozkyMenu()

        pol = GetstrucMenu()
        pol.Meno = "Prilohy"
        pol.Text = "Prílohy"
        pol.ObrazokUrl = "~/Images/Paper_Clip.png"
        pol.JavaScript = "OpenWindow('GridPrilohy.aspx',0,'Testovanie');"
        Vrat.Add(pol)
    End Sub
End Class
End Namespace

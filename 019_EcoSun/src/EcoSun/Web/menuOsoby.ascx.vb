' Adds the person grid's entries for addresses, numbers, note, attachments and tree, each opening
' its page with Osoba as the context argument.
Namespace EcoSun.Web
Public Class menuOsoby
    Inherits menuDefault
    Sub New(ByVal EditMod As Boolean)
        MyBase.New(EditMod)


    End Sub
    ''' <summary>
    ''' None of these entries sets Rodic, so each becomes a top-level item.
    ''' </summary>
    Public Overrides Sub PridajPolozkyMenu()

        pol = GetstrucMenu()
        pol.Meno = "Adresy"
        pol.Text = "Adresy"
        pol.ObrazokUrl = "~/Images/BO_Address.png"
        pol.JavaScript = "OpenWindow('GridAdresy.aspx',0,'Osoba');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Čísla"
        pol.Text = "Čísla"
        pol.ObrazokUrl = "~/Images/Telephone.png"
        pol.JavaScript = "OpenWindow('GridCisla.aspx',0,'Osoba');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Poznamka"
        pol.Text = "Poznámka"
        pol.ObrazokUrl = "~/Images/BO_Note.png"
        ' The note page call passes no context argument, unlike the other entries.
        pol.JavaScript = "OpenWindow('DetailOsobaPoznamka.aspx',0);"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Prilohy"
        pol.Text = "Prílohy"
        pol.ObrazokUrl = "~/Images/Paper_Clip.png"
        pol.JavaScript = "OpenWindow('GridPrilohy.aspx',0,'Osoba');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Strom"
        pol.Text = "Strom"
        pol.ObrazokUrl = "~/Images/TreeView.png"
        pol.JavaScript = "OpenWindow('StromObjectu.aspx',0,'tOsoba');"
        Vrat.Add(pol)

    End Sub
End Class
End Namespace

' Adds the operation grid's entries, each opening a related grid or detail page with Prevadzka as
' its context. NovyPripad and NovaUloha are children of Projekty and Ulohy. They follow their
' parents in the list, so the parents already exist when CreateMenuSun reaches them.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Public Class menuPrevadzky
    Inherits menuDefault
    Sub New(ByVal EditMod As Boolean)
        MyBase.New(EditMod)

    End Sub
    ''' <summary>
    ''' Called by the base constructor before Koniec is added, or alone in edit mode.
    ''' </summary>
    Public Overrides Sub PridajPolozkyMenu()


        pol = GetstrucMenu()
        pol.Meno = "Adresy"
        pol.Text = "Adresy"
        pol.ObrazokUrl = "~/Images/BO_Address.png"
        pol.JavaScript = "OpenWindow('GridAdresy.aspx',0,'Prevadzka');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Čísla"
        pol.Text = "Čísla"
        pol.ObrazokUrl = "~/Images/Telephone.png"
        pol.JavaScript = "OpenWindow('GridCisla.aspx',0,'Prevadzka');"
        Vrat.Add(pol)


        pol = GetstrucMenu()
        pol.Meno = "Projekty"
        ' The label comes from DajTextPravnik, with Prípady as the default text and a constant
        ' from Konstanty.
        pol.Text = SessionEcoSun.Aktualna.DajTextPravnik("Prípady", ObneDor.EcoSun.Data.Konstanty.STR_Spisy)
        pol.ObrazokUrl = "~/Images/ProjektOP.png"
        pol.JavaScript = "OpenWindow('GridProjekty.aspx',0,'Prevadzka');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "NovyPripad"
        pol.Text = "Nový " + SessionEcoSun.Aktualna.DajTextPravnik("prípad", ObneDor.EcoSun.Data.Konstanty.STR_Spis.ToLower)
        pol.ObrazokUrl = "~/Images/Novy.png"
        pol.Rodic = "Projekty"
        ' This child entry opens DetailProjekt.aspx through OpenWindowVezba with VazbaPrev instead
        ' of a grid link.
        pol.JavaScript = "OpenWindowVezba('DetailProjekt.aspx', 0,'?','VazbaPrev');"
        Vrat.Add(pol)


        pol = GetstrucMenu()
        pol.Meno = "Ulohy"
        pol.Text = "Úlohy"
        pol.ObrazokUrl = "~/Images/BO_Task.png"
        pol.JavaScript = "OpenWindow('GridUlohy.aspx',0,'Prevadzka');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "NovaUloha"
        pol.Text = "Nová úloha"
        pol.ObrazokUrl = "~/Images/Novy.png"
        pol.Rodic = "Ulohy"
        pol.JavaScript = "OpenWindowVezba('DetailUlohy.aspx', 0,'?','VazbaPrev');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Poznamka"
        pol.Text = "Poznámka"
        pol.ObrazokUrl = "~/Images/BO_Note.png"
        pol.JavaScript = "OpenWindow('DetailPrevadzkaPoznamka.aspx',0);"
        Vrat.Add(pol)


        pol = GetstrucMenu()
        pol.Meno = "Prilohy"
        pol.Text = "Prílohy"
        pol.ObrazokUrl = "~/Images/Paper_Clip.png"
        pol.JavaScript = "OpenWindow('GridPrilohy.aspx',0,'Prevadzka');"
        Vrat.Add(pol)


        pol = GetstrucMenu()
        pol.Meno = "Strom"
        pol.Text = "Strom"
        pol.ObrazokUrl = "~/Images/TreeView.png"
        ' The tree page receives tPrevadzka rather than Prevadzka.
        pol.JavaScript = "OpenWindow('StromObjectu.aspx',0,'tPrevadzka');"
        Vrat.Add(pol)
    End Sub
End Class
End Namespace

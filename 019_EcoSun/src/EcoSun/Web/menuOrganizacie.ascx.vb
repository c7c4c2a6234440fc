' Supplies the organization grid's own entries. The base constructor places them between the
' defaults and Koniec, or uses them alone in edit mode. Each entry opens a related page through
' OpenWindow with Organizacia as its context argument. NovyPripad and NovaUloha are children of
' Projekty and Ulohy and are listed right after them, so CreateMenuSun finds their parents.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
    Public Class menuOrganizacie : Inherits menuDefault
        ''' <summary>
        ''' No request is passed here, so oRequest stays Nothing for this menu.
        ''' </summary>
        Sub New(ByVal EditMod As Boolean)
            MyBase.New(EditMod)

        End Sub
        ''' <summary>
        ''' The order here is the display order within this block, and each child entry must follow
        ''' its parent.
        ''' </summary>
        Public Overrides Sub PridajPolozkyMenu()

            pol = GetstrucMenu()
            pol.Meno = "Poznamka"
            pol.Text = "Poznámka"
            pol.ObrazokUrl = "~/Images/BO_Note.png"
            pol.JavaScript = "OpenWindow('DetailOrganizaciaPoznamka.aspx',0);"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "Adresy"
            pol.Text = "Adresy"
            pol.ObrazokUrl = "~/Images/BO_Address.png"
            pol.JavaScript = "OpenWindow('GridAdresy.aspx',0,'Organizacia');"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "Čísla"
            pol.Text = "Čísla"
            pol.ObrazokUrl = "~/Images/Telephone.png"
            pol.JavaScript = "OpenWindow('GridCisla.aspx',0,'Organizacia');"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "Osoby"
            ' The label comes from DajTextPravnik, with Osoby as the default text and a constant
            ' from Konstanty.
            pol.Text = SessionEcoSun.Aktualna.DajTextPravnik("Osoby", ObneDor.EcoSun.Data.Konstanty.STR_Kontakty)
            pol.ObrazokUrl = "~/Images/BO_Contact.png"
            pol.JavaScript = "OpenWindow('GridOsoby.aspx',0,'Organizacia');"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "Prevadzky"
            pol.Text = "Prevádzky"
            pol.ObrazokUrl = "~/Images/Meeting.png"
            pol.JavaScript = "OpenWindow('GridPrevadzky.aspx',0,'Organizacia');"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "Projekty"
            pol.Text = SessionEcoSun.Aktualna.DajTextPravnik("Prípady", ObneDor.EcoSun.Data.Konstanty.STR_Spisy)
            pol.ObrazokUrl = "~/Images/ProjektOP.png"
            pol.JavaScript = "OpenWindow('GridProjekty.aspx',0,'Organizacia');"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "NovyPripad"
            ' The label is Nový followed by the DajTextPravnik result built from the lower-cased
            ' constant.
            pol.Text = "Nový " + SessionEcoSun.Aktualna.DajTextPravnik("prípad", ObneDor.EcoSun.Data.Konstanty.STR_Spis.ToLower)
            pol.ObrazokUrl = "~/Images/Novy.png"
            pol.Rodic = "Projekty"
            ' Unlike the plain grid links, this one opens DetailProjekt.aspx through
            ' OpenWindowVezba with VazbaOrg.
            pol.JavaScript = "OpenWindowVezba('DetailProjekt.aspx', 0,'?','VazbaOrg');"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "Ulohy"
            pol.Text = "Úlohy"
            pol.ObrazokUrl = "~/Images/BO_Task.png"
            pol.JavaScript = "OpenWindow('GridUlohy.aspx',0,'Organizacia');"
            Vrat.Add(pol)

            pol = GetstrucMenu()
            pol.Meno = "NovaUloha"
            pol.Text = "Nová úloha"
            pol.ObrazokUrl = "~/Images/Novy.png"
            pol.Rodic = "Ulohy"
            pol.JavaScript = "OpenWindowVezba('DetailUlohy.aspx', 0,'?','VazbaOrg');"
            Vrat.Add(pol)


            pol = GetstrucMenu()
            pol.Meno = "Prilohy"
            pol.Text = "Prílohy"
            pol.ObrazokUrl = "~/Images/Paper_Clip.png"
            pol.JavaScript = "OpenWindow('GridPrilohy.aspx',0,'Organizacia');"
            Vrat.Add(pol)


            pol = GetstrucMenu()
            pol.Meno = "Strom"
            pol.Text = "Strom"
            pol.ObrazokUrl = "~/Images/TreeView.png"
            ' The tree page receives tOrganizacia rather than Organizacia.
            pol.JavaScript = "OpenWindow('StromObjectu.aspx',0,'tOrganizacia');"
            Vrat.Add(pol)


        End Sub
    End Class
End Namespace

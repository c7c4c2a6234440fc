' Defines the menu entries for this screen on top of menuDefault. The constructor only forwards
' the edit-mode flag to the base class. PridajPolozkyMenu adds seven strucMenu entries to Vrat.
' Each entry has a name, a caption, an icon URL and client-side script that opens another page.
' NovyPripad and NovaUloha name a parent entry through Rodic.
Namespace EcoSun.Web
Public Class menuZariadenia
    Inherits menuDefault
#Region " Public Methods "


    ''' <summary>
    ''' Adds no entries itself and passes EditMod unchanged to menuDefault.
    ''' </summary>
    Public Sub New(ByVal EditMod As Boolean)

        MyBase.New(EditMod)

    End Sub

#End Region

#Region " Shared Methods "

    Public Overrides Sub PridajPolozkyMenu()

#Region "Definicia Pomocnej Struktury "
        ' Each entry begins by assigning a new GetstrucMenu() result to pol, which replaces the
        ' values set for the previous entry. Without this, fields such as Rodic would carry over
        ' to the next entry.
        pol = GetstrucMenu()

        pol.Meno = "Poznamka"
        pol.Text = "Poznámka"
        pol.ObrazokUrl = "~/Images/BO_Note.png"
        pol.JavaScript = "OpenWindow('DetailZariadeniePoznamka.aspx',0);"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Projekty"
        pol.Text = "Prípady"
        pol.ObrazokUrl = "~/Images/ProjektOP.png"
        pol.JavaScript = "OpenWindow('GridProjekty.aspx',0,'Zariadenie');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "NovyPripad"
        pol.Text = "Nový prípad"
        pol.ObrazokUrl = "~/Images/Novy.png"
        ' Rodic matches the Meno of the Projekty entry added just above, so the two strings must
        ' be changed together.
        pol.Rodic = "Projekty"
        pol.JavaScript = "OpenWindowVezba('DetailProjekt.aspx', 0,'?','VazbaZar');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Ulohy"
        pol.Text = "Úlohy"
        pol.ObrazokUrl = "~/Images/BO_Task.png"
        pol.JavaScript = "OpenWindow('GridUlohy.aspx',0,'Zariadenie');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "NovaUloha"
        pol.Text = "Nová úloha"
        pol.ObrazokUrl = "~/Images/Novy.png"
        ' Refers to the Ulohy entry by its Meno, in the same way NovyPripad refers to Projekty.
        pol.Rodic = "Ulohy"
        pol.JavaScript = "OpenWindowVezba('DetailUlohy.aspx', 0,'?','VazbaZar');"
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
        pol.JavaScript = "OpenWindow('StromObjectu.aspx',0,'tZariadenie');"
        Vrat.Add(pol)

#End Region
    End Sub

#End Region

End Class


End Namespace

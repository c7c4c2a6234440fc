' Adds the case grid's entries for tasks with a new-task child, note, attachments and tree, each
' opening its page with Pripad as the context argument.
Namespace EcoSun.Web
Public Class menuProjekty
    Inherits menuDefault
    Sub New(ByVal EditMod As Boolean)
        MyBase.New(EditMod)

    End Sub
    ''' <summary>
    ''' Called from the base constructor. Ulohy is added before NovaUloha, so the parent exists when
    ''' CreateMenuSun reaches the child.
    ''' </summary>
    Public Overrides Sub PridajPolozkyMenu()


        pol = GetstrucMenu()
        pol.Meno = "Ulohy"
        pol.Text = "Úlohy"
        pol.ObrazokUrl = "~/Images/BO_Task.png"
        pol.JavaScript = "OpenWindow('GridUlohy.aspx',0,'Pripad');"
        Vrat.Add(pol)
        pol.Meno = "NovaUloha"
        pol.Text = "Nová úloha"
        pol.ObrazokUrl = "~/Images/Novy.png"
        pol.Rodic = "Ulohy"
        pol.JavaScript = "OpenWindowVezba('DetailUlohy.aspx', 0,'?','VazbaPripad');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Poznamka"
        pol.Text = "Poznámka"
        pol.ObrazokUrl = "~/Images/BO_Note.png"
        pol.JavaScript = "OpenWindow('DetailProjektPoznamka.aspx',0);"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Prilohy"
        pol.Text = "Prílohy"
        pol.ObrazokUrl = "~/Images/Paper_Clip.png"
        pol.JavaScript = "OpenWindow('GridPrilohy.aspx',0,'Pripad');"
        Vrat.Add(pol)


        pol = GetstrucMenu()
        pol.Meno = "Strom"
        pol.Text = "Strom"
        pol.ObrazokUrl = "~/Images/TreeView.png"
        ' The tree page receives tPripad rather than Pripad.
        pol.JavaScript = "OpenWindow('StromObjectu.aspx',0,'tPripad');"
        Vrat.Add(pol)
    End Sub
End Class
End Namespace

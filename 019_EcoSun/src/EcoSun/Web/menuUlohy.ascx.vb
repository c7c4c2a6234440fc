' Builds the task grid's entries, some of which depend on the Param request value and on the form
' type. With Param equal to Podulohy, the default New item is overwritten by a hidden NovaPodUloha
' entry. Dokoncene and Precitane show only on the grid form, and Historia is dropped on an edit
' form opened for a new record.
Imports System.Web

Namespace EcoSun.Web
Public Class menuUlohy
    Inherits menuDefault
    ''' <summary>
    ''' This is the only constructor, so a request is always passed in. PridajPolozkyMenu reads
    ''' oRequest.Params during base construction.
    ''' </summary>
    Sub New(ByVal EditMod As Boolean, ByVal lRequest As HttpRequest)
        MyBase.New(EditMod, lRequest)


    End Sub

    Public Overrides Sub PridajPolozkyMenu()

        Dim param As String = oRequest.Params.Item("Param")
        ' The comparison is exact and case-sensitive. A missing or different Param leaves New
        ' unchanged.
        If param IsNot Nothing AndAlso param.Equals("Podulohy") Then
            pol = GetstrucMenu()
            pol.Meno = "NovaPodUloha"
            pol.Text = "Nová podúloha"
            pol.ObrazokUrl = "~/Images/novy.png"
            pol.JavaScript = "OpenWindowVezba('DetailUlohy.aspx', 0,'?','Poduloha');"
            pol.Rodic = "New"
            ' Nechcem makes CreateMenuSun hide the New item after renaming it.
            pol.Nechcem = True
            pol.Nahradnik = True
            Vrat.Add(pol)
        End If

        pol = GetstrucMenu()
        pol.Meno = "Dokoncene"
        pol.Text = "Dokončiť"
        ' LenGridForm keeps this entry off edit forms entirely.
        pol.NieNaEditform = EnumMenuKam.LenGridForm
        pol.WebEditModE = MenuEditMod.Oprava
        pol.ObrazokUrl = "~/Images/Task.png"
        pol.JavaScript = "DokoncenieUlohy();"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Precitane"
        pol.Text = "Prečítané"
        pol.NieNaEditform = EnumMenuKam.LenGridForm
        pol.WebEditModE = MenuEditMod.Oprava
        pol.ObrazokUrl = "~/Images/State_DashboardItemVisibility_Visible.png"
        pol.JavaScript = "PrecitanyZaznam();"
        Vrat.Add(pol)


        pol = GetstrucMenu()
        pol.Meno = "Historia"
        pol.Text = "História"
        pol.ObrazokUrl = "~/Images/Task-Mark_Completed.png"
        pol.WebEditModE = MenuEditMod.Oprava
        ' Reopens the task grid with Param=Hist.
        pol.JavaScript = "OpenWindow('GridUlohy.aspx',0,'&Param=Hist');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Podulohy"
        pol.Text = "Podúlohy"
        pol.ObrazokUrl = "~/Images/BO_Task.png"
        ' Reopens the task grid with Param=Podulohy, the value the branch above checks for.
        pol.JavaScript = "OpenWindow('GridUlohy.aspx',0,'&Param=Podulohy');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Spravy"
        pol.Text = "Správy"
        pol.ObrazokUrl = "~/Images/Sprava16x16.png"
        pol.JavaScript = "OpenWindow('GridSpravy.aspx',0,'Uloha');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "NovaSprava"
        pol.Text = "Nová správa"
        pol.ObrazokUrl = "~/Images/SpravaNew16x16.png"
        ' A child of Spravy, listed after it so the parent exists when CreateMenuSun runs.
        pol.Rodic = "Spravy"
        pol.JavaScript = "OpenWindowVezba('DetailSprava.aspx', 0,'?','VezbaUloha');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Prilohy"
        pol.Text = "Prílohy"
        pol.ObrazokUrl = "~/Images/Paper_Clip.png"
        pol.JavaScript = "OpenWindow('GridPrilohy.aspx',0,'Uloha');"
        Vrat.Add(pol)

        pol = GetstrucMenu()
        pol.Meno = "Strom"
        pol.Text = "Strom"
        pol.ObrazokUrl = "~/Images/TreeView.png"
        pol.JavaScript = "OpenWindow('StromObjectu.aspx',0,'tUloha');"
        Vrat.Add(pol)

    End Sub
End Class
End Namespace

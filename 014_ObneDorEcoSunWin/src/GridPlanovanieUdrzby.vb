' Lists planned maintenance tasks in a master grid panel and shows their work records and
' attachments on tabs. Load builds the filtered task collection and hands it to the master panel.
' Shown then hides tabs by visibility settings. Each tab builds its child panel on page init and
' binds it to the master panel. Every activation after the first refreshes the master grid.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Public Class GridPlanovanieUdrzby
    Inherits bXtraForm


    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní metódy InitializeComponent().

    End Sub

    ''' <summary>
    ''' Copies the form mode from the supplied grid parameters after the base setup.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private MainCollection As XPServerCollectionSourceSun

    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' An activation with the flag unset only sets it, so later activations reload the grid.
        If RefreshPoActivate Then
            uPanelGridPoruchy.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If

    End Sub


    Private Sub GridZariadenie_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim UnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)

        ' Filters tasks by the Cmms flag, with the planned maintenance type bound to the criteria
        ' placeholder.
        MainCollection = New XPServerCollectionSourceSun(UnitOfWork, GetType(tUloha), DevExpress.Data.Filtering.CriteriaOperator.Parse("Cmms = True And TypUdrzby = ?", eTypUdrzby.Plánovaná), False)
        ' Rows open in EditPlanovanieUdrzby.
        uPanelGridPoruchy.InitAsParent(MainCollection, GetType(EditPlanovanieUdrzby), AplikaciaWin, False, False)

    End Sub

    Private Sub GridZariadenie_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Each tab is shown only if its visibility setting allows.
        BXtraTabPageVykaz.PageVisible = AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
        BXtraTabPagePrilohy.PageVisible = AplikaciaData.DajViditelnost("CrmModulyDokumenty")
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' The page name picks the child panel, bound to the master panel by member name.
        Select Case page.Name
            Case BXtraTabPageVykaz.Name
                Dim VykazPraces = New uPanelGridPraca
                page.AddPanel(VykazPraces, LayNew)
                VykazPraces.InitAsChildPanel(uPanelGridPoruchy, "Prace", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePrilohy.Name
                Dim Prilohys = New uPanelGridFileEcoSun
                page.AddPanel(Prilohys, LayNew)
                Prilohys.InitAsChildPanel(uPanelGridPoruchy, "Prilohy", Nothing, AplikaciaWin, False, False)
        End Select
    End Sub

End Class

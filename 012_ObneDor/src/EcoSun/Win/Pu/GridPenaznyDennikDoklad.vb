' Shows tPenaznyDennikDoklad records in a parent grid panel that opens EditPenaznyDennik, and
' builds each tab page's panel as a child of that parent grid. Load creates the unit of work and
' the server collection source, which both the parent grid and the note panel use. Tab visibility
' is set separately, and the DPH page depends on the application's PlatcaDPH setting.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Pu
Public Class GridPenaznyDennikDoklad
	Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Created in Load and reused by the note panel, so it stays Nothing until the form has loaded.
    ''' </summary>
    Dim PDCol As XPServerCollectionSourceSun
    ''' <summary>
    ''' Set only once the items tab page has been initialised.
    ''' </summary>
    Dim UPanelGridPokDokPol As uPanelGridPenaznyDennik


    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()


        UPanelGridPokDok.DC_Postfix = "Dennik"


    End Sub


    Private Sub GridPokDok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Peňažný denník doklady", True)


        Dim Uow = New UnitOfWorkEcoSun(AplikaciaData)
        PDCol = New XPServerCollectionSourceSun(Uow, GetType(tPenaznyDennikDoklad))

        UPanelGridPokDok.InitAsParent(PDCol, GetType(EditPenaznyDennik), AplikaciaWin, False, False)

    End Sub


    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles XtraTabControl1.PageInit


        ' Each branch builds its page's panel when that page is initialised, and tabPrilohy gets
        ' no panel.
        If page Is TabPagePolozky Then

            UPanelGridPokDokPol = New uPanelGridPenaznyDennik
            page.AddPanel(UPanelGridPokDokPol, LayNew)
            UPanelGridPokDokPol.DC_Postfix = "Dennik"
            UPanelGridPokDokPol.RezimPol = True

            ' Bound to UPanelGridPokDok through "Polozky", with the same editor type as the parent
            ' grid.
            UPanelGridPokDokPol.InitAsChildPanel(UPanelGridPokDok, "Polozky", GetType(EditPenaznyDennik), AplikaciaWin, False, False)


        ElseIf page Is TabPageDPH Then

            Dim UPanelGrid = New uPanelGridDPH
            page.AddPanel(UPanelGrid, LayNew)
            UPanelGrid.InitAsChildPanel(UPanelGridPokDok, NameOf(tPenaznyDennikDoklad.DphPolozky), GetType(EditDph), AplikaciaWin, False, False)

        ElseIf page Is TabPagePoznamka Then

            Dim UPanelPoznamka = New RTFpanel
            page.AddUserControl(UPanelPoznamka, Nothing)
            UPanelPoznamka.InitAsGridChild(UPanelGridPokDok, PDCol, NameOf(tPenaznyDennikDoklad.Poznamka), AplikaciaWin)


        ElseIf page Is tabPrilohy Then
        End If

    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' The DPH page is shown only when PlatcaDPH is true, while the other two pages are always
        ' hidden.
        TabPageDPH.Visibility = AplikaciaDataEcoSun.PlatcaDPH
        TabPageKontacie.Visibility = False
        tabPrilohy.Visibility = False
    End Sub
End Class
End Namespace

' Shows the gas equipment records (tVtzZariadeniePlynove) as a master grid with tab pages of
' dependent detail panels. Construction and Load both read Nastavenia.Global.SposobEvidencie: the
' constructor picks the master panel's Name and Load picks its DC_Postfix, so values 1 and 3 give
' different panel variants. Load builds a unit of work and a server collection, then initialises
' the master panel with EditPlynoveVTZ as its edit form. PageInit fills each tab as it is
' initialised, binding the new panel to the master panel through a property name.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Vtz
Public Class GridPlynoveVTZ
    Inherits bXtraForm
    ''' <summary>
    ''' Assigned in Load. It is the master grid's data source and is also handed to the notes panel
    ''' in PageInit.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun
    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Only values 1 and 3 rename the panel. Any other value keeps the designer name.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadeniePlynove.Name = "UPanelGridZariadeniePlynove_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadeniePlynove.Name = "UPanelGridZariadeniePlynove_Zakladne"
        End If
    End Sub
    ''' <summary>
    ''' Me.New must come first so the components exist. RezimFormu is read from the parameter
    ''' object, so passing Nothing throws a NullReferenceException.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridPlynoveVTZ_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim UOWPlyn As UnitOfWorkEcoSun
        UOWPlyn = New UnitOfWorkEcoSun(AplikaciaData)
        ' The postfix is set before InitAsParent below, so the master panel is initialised with it
        ' already in place.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadeniePlynove.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadeniePlynove.DC_Postfix = "Zakladne"
        End If
        ' The collection shares UOWPlyn, the unit of work created just above.
        MainCollection = New XPServerCollectionSourceSun(UOWPlyn, GetType(tVtzZariadeniePlynove))
        ' The two False flags are passed identically in each InitAsChildPanel call in PageInit.
        UPanelGridZariadeniePlynove.InitAsParent(MainCollection, GetType(EditPlynoveVTZ), AplikaciaWin, False, False)
    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' Both pages use the same "VtzModulyPrehliadky" key, so they are always shown or hidden
        ' together.
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Matching is by page name. A page with no matching case gets no content.
        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                Dim NewGrid = New uPanelGridPrehliadky
                ' The Name and DC_Postfix are set before AddPanel, the same order the material tab
                ' uses.
                NewGrid.Name = "uPanelGridPrehliadky_Polozky"
                NewGrid.DC_Postfix = "Polozky"
                page.AddPanel(NewGrid, LayNew)
                NewGrid.InitAsChildPanel(UPanelGridZariadeniePlynove, "Prehliadky", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePoruchy.Name
                Dim NewGrid As New uPanelGridPorucha
                page.AddPanel(NewGrid, LayNew)
                ' Each child panel is linked to the master panel through the property name string,
                ' here "Poruchy".
                NewGrid.InitAsChildPanel(UPanelGridZariadeniePlynove, "Poruchy", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePrilohy.Name
                Dim NewGrid As New uPanelGridFileEcoSun()
                page.AddPanel(NewGrid, LayNew)
                NewGrid.InitAsChildPanel(UPanelGridZariadeniePlynove, "Prilohy", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePoznamky.Name
                ' The notes tab takes a user control, not a grid panel. It is bound through
                ' MainCollection, so it needs Load to have run first, or it receives Nothing.
                Dim NewPoznamka = New RTFpanel()
                page.AddUserControl(NewPoznamka, Nothing)
                NewPoznamka.InitAsGridChild(UPanelGridZariadeniePlynove, MainCollection, "Poznamka", AplikaciaWin)

            Case BXtraTabPageHarmonogram.Name
                Dim NewGrid As New uPanelGridHarmonogramPrehliadok
                page.AddPanel(NewGrid, LayNew)
                NewGrid.InitAsChildPanel(UPanelGridZariadeniePlynove, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePolozkyZariadenia.Name
                Dim NewGrid As New uPanelGridPolozkyZariadenia
                page.AddPanel(NewGrid, LayNew)
                NewGrid.InitAsChildPanel(UPanelGridZariadeniePlynove, "Polozky", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageTechnickeParametre.Name
                Dim NewGrid = New uPanelGridTechnickeParametre()
                page.AddPanel(NewGrid, LayNew)
                NewGrid.InitAsChildPanel(UPanelGridZariadeniePlynove, "TechnickeParametre", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim NewGrid As New uPanelGrid
                page.AddPanel(NewGrid, LayNew)
                NewGrid.InitAsChildPanel(UPanelGridZariadeniePlynove, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageDokumentacia.Name
                Dim NewGrid As New uPanelGridZoznamDokumentacie
                page.AddPanel(NewGrid, LayNew)
                NewGrid.InitAsChildPanel(UPanelGridZariadeniePlynove, "ZoznamDokumentacie", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageObsluha.Name
                Dim NewGrid As New uPanelGridObsluhaVTZ
                page.AddPanel(NewGrid, LayNew)
                NewGrid.InitAsChildPanel(UPanelGridZariadeniePlynove, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageMaterial.Name
                Dim NewGrid As New uPanelGridMaterial
                ' DC_Postfix and RokProperty are set before the panel is added and initialised
                ' against "PolFS".
                NewGrid.DC_Postfix = "material"
                NewGrid.RokProperty = "RokPolFS"
                page.AddPanel(NewGrid, LayNew)
                NewGrid.InitAsChildPanel(UPanelGridZariadeniePlynove, "PolFS", Nothing, AplikaciaWin, False, False)
        End Select
    End Sub

End Class
End Namespace

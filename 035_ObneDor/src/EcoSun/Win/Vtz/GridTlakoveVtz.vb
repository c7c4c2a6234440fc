' Shows a master grid of tVtzZariadenieTlakove records and builds detail panels for its tab pages,
' each bound to the record selected in that grid. The global SposobEvidencie setting picks the
' master panel's Name in the constructor and its DC_Postfix in Load. Only the values 1 and 3 are
' handled, and any other value keeps the designer defaults. Load creates the unit of work and the
' server collection, then makes UPanelGridZariadenieTlakove the parent. PageInit creates each
' tab's panel when the page is initialized and hooks it to that parent.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Zdroje
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class GridTlakoveVTZ
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Assigned only in Load; until then it is Nothing, which matters for the notes tab that reads
    ''' it.
    ''' </summary>
    Private MainCollection as XPServerCollectionSourceSun


    ''' <summary>
    ''' SposobEvidencie 1 gives the name suffix _PodlaPrevadzky and 3 gives _Zakladne; any other
    ''' value leaves the panel name unchanged.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        if CType(AplikaciaData , AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieTlakove.Name = "UPanelGridZariadenieTlakove_PodlaPrevadzky"
        ElseIf CType(AplikaciaData , AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieTlakove.Name = "UPanelGridZariadenieTlakove_Zakladne"
        End If
    End Sub

    ''' <summary>
    ''' Reads RezimFormu from the parameters right after storing them, so passing Nothing here
    ''' fails.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub


    ''' <summary>
    ''' The postfix has to be set before InitAsParent so the parent panel is initialized with it.
    ''' </summary>
    Private Sub GridTlakoveVTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

        if CType(AplikaciaData , AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieTlakove.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData , AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieTlakove.DC_Postfix = "Zakladne"
        End If

        ' The collection runs on the unit of work created just above.
        MainCollection = New XPServerCollectionSourceSun(Uow,GetType(tVtzZariadenieTlakove))

        ' EditTlakoveVTZ is the form type passed for editing master rows.
        UPanelGridZariadenieTlakove.InitAsParent(MainCollection,GetType(EditTlakoveVTZ),AplikaciaWin,False,False)
    End Sub


    ''' <summary>
    ''' Both pages use the same visibility key, so Poruchy is shown or hidden together with
    ''' Prehliadky.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub

    ''' <summary>
    ''' Matches the page by Name and creates its panel. Most cases call AddPanel and then
    ''' InitAsChildPanel, with the string naming the member of the master record that feeds the
    ''' detail. A page with no matching case gets no content.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                Dim lUPanelGridPrehliadky As New UPanelGridPrehliadky
                ' Name and DC_Postfix are set before the panel is added and initialized, so both
                ' are already in place for those calls.
                lUPanelGridPrehliadky.Name = "uPanelGridPrehliadky_Polozky"
                lUPanelGridPrehliadky.DC_Postfix = "Polozky"
                page.AddPanel(lUPanelGridPrehliadky, LayNew)
                lUPanelGridPrehliadky.InitAsChildPanel(UPanelGridZariadenieTlakove,"Prehliadky" , Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePoruchy.Name
                dim lUPanelGridPorucha as new UPanelGridPorucha
                page.AddPanel(lUPanelGridPorucha,LayNew)
                lUPanelGridPorucha.InitAsChildPanel(UPanelGridZariadenieTlakove,"Poruchy" , Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePrilohy.Name
                Dim lUPanelGridFileEcoSun As New UPanelGridFileEcoSun()
                page.AddPanel(lUPanelGridFileEcoSun, LayNew)
                lUPanelGridFileEcoSun.InitAsChildPanel(UPanelGridZariadenieTlakove,"Prilohy", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePoznamky.Name
                ' Notes use an RTF editor bound to the Poznamka field of the master collection
                ' rather than a child grid, so Load must already have created MainCollection.
                Dim lRTFpanel As New RTFpanel
                page.AddUserControl(lRTFpanel, Nothing)
                lRTFpanel.InitAsGridChild(UPanelGridZariadenieTlakove, MainCollection, "Poznamka", AplikaciaWin)
            Case BXtraTabPageHarmonogram.Name
                Dim lUPanelGridHarmonogramPrehliadok As New UPanelGridHarmonogramPrehliadok
                page.AddPanel(lUPanelGridHarmonogramPrehliadok, LayNew)
                lUPanelGridHarmonogramPrehliadok.InitAsChildPanel(UPanelGridZariadenieTlakove, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPagePolozkyZariadenia.Name
                Dim lUPanelGridPolozkyZariadenia as new UPanelGridPolozkyZariadenia
                page.AddPanel(lUPanelGridPolozkyZariadenia,LayNew)
                lUPanelGridPolozkyZariadenia.InitAsChildPanel(UPanelGridZariadenieTlakove,"Polozky" , Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageTechnickeParametre.Name
                Dim lUPanelGridTechnickeParametre As New UPanelGridTechnickeParametre
                page.AddPanel(lUPanelGridTechnickeParametre, LayNew)
                lUPanelGridTechnickeParametre.InitAsChildPanel(UPanelGridZariadenieTlakove, "TechnickeParametre", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                ' A plain uPanelGrid is enough for this member; no specialised panel class is
                ' used.
                Dim lPanel As New uPanelGrid()
                page.AddPanel(lPanel, LayNew)
                lPanel.InitAsChildPanel(UPanelGridZariadenieTlakove, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageDokumentacia.Name
                Dim lUPanelGridZoznamDokumentacie As New UPanelGridZoznamDokumentacie
                page.AddPanel(lUPanelGridZoznamDokumentacie,LayNew)
                lUPanelGridZoznamDokumentacie.InitAsChildPanel(UPanelGridZariadenieTlakove, "ZoznamDokumentacie", Nothing, AplikaciaWin, False, False)
            Case BXtraTabPageObsluha.Name
                Dim lUPanelGridObsluhaVTZ As New UPanelGridObsluhaVTZ
                page.AddPanel(lUPanelGridObsluhaVTZ, LayNew)
                lUPanelGridObsluhaVTZ.InitAsChildPanel(UPanelGridZariadenieTlakove, "ObsluhaZariadenia", nothing, AplikaciaWin, False, False)
            Case BXtraTabPageMaterial.Name
                Dim lUPanelGridMaterial As New UPanelGridMaterial()
                ' The postfix and RokProperty are set before AddPanel and InitAsChildPanel,
                ' following the same order as the Prehliadky panel.
                lUPanelGridMaterial.DC_Postfix = "material"
                lUPanelGridMaterial.RokProperty = "RokPolFS"
                page.AddPanel(lUPanelGridMaterial,LayNew)
                lUPanelGridMaterial.InitAsChildPanel(UPanelGridZariadenieTlakove, "PolFS", Nothing, AplikaciaWin, False, False)
        End Select
    End Sub
End Class
End Namespace

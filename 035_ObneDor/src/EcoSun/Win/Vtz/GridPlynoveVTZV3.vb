' Shows a grid of gas equipment records, with tabs that display data tied to the selected record.
' The constructors rename the master panel according to the global SposobEvidencie setting. Load
' then sets the panel's DC_Postfix from the same setting, builds the MainCollection data source
' and binds the master panel to it. When a tab page raises PageInit, the handler creates that
' page's control and attaches it to the master panel. Load must run before the Poznamky page
' initializes, because that page reads MainCollection.
Namespace EcoSun.Win.Vtz

Public Class GridPlynoveVTZV3


    ''' <summary>
    ''' Created in Load and also handed to the Poznamky page, so before Load runs it is still
    ''' Nothing.
    ''' </summary>
    Private MainCollection As Fw.Data.XPServerCollectionSourceSun


    ''' <summary>
    ''' Only SposobEvidencie values 1 and 3 rename the master panel, giving for example
    ''' UPanelGridZariadeniePlynove_Zakladne for 3. Any other value keeps the designer's name.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadeniePlynove.Name = "UPanelGridZariadeniePlynove_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadeniePlynove.Name = "UPanelGridZariadeniePlynove_Zakladne"
        End If
    End Sub


    ''' <summary>
    ''' Runs the base constructor first so the panel renaming still happens. If the parameter is
    ''' Nothing, the RezimFormu read fails.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub


    ''' <summary>
    ''' The unit of work created here is shared by the master collection and everything bound to it.
    ''' </summary>
    Private Sub GridPlynoveVTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim uow As New Data.UnitOfWorkEcoSun(AplikaciaData)

        ' Uses the same two modes as the constructor and sets DC_Postfix before InitAsParent, so
        ' the panel is initialized with the suffix for that mode.
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadeniePlynove.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadeniePlynove.DC_Postfix = "Zakladne"
        End If

        MainCollection = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tVtzZariadeniePlynove))
        ' Binds the master panel to the collection and names EditPlynoveVTZV3 as its edit form
        ' type.
        UPanelGridZariadeniePlynove.InitAsParent(MainCollection, GetType(EditPlynoveVTZV3), AplikaciaWin, False, False)
    End Sub


    ''' <summary>
    ''' Prehliadky and Poruchy read the same visibility key, so they are always shown or hidden
    ''' together.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub


    ''' <summary>
    ''' Matches the page by name and builds its control. Every control is attached to
    ''' UPanelGridZariadeniePlynove, and a page with no Case gets no control.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        Dim namePage As String = page.Name

        Select Case namePage
            Case BXtraTabPageNedostatky.Name
                Dim control As New uPanelGridZoznamNedostatkovV3
                page.AddPanel(control, LayNew)
                control.InitAsGridChild(UPanelGridZariadeniePlynove, AplikaciaWin)

            Case BXtraTabPageObrazky.Name
                Dim control As New PanelObrazkyDrahaVTZV3
                page.AddUserControl(control, Nothing)
                control.InitAsGridChild(UPanelGridZariadeniePlynove)

            ' Name and DC_Postfix are set before AddPanel and InitAsChildPanel, so both calls see
            ' the Polozky suffix.
            Case BXtraTabPagePrehliadky.Name
                Dim control As New uPanelGridPrehliadkyV3
                control.Name = "uPanelGridPrehliadky_Polozky"
                control.DC_Postfix = "Polozky"
                page.AddPanel(control, LayNew)
                control.InitAsChildPanel(UPanelGridZariadeniePlynove, "Prehliadky", GetType(EditPrehliadkaVTZV3), AplikaciaWin, False, False)

            Case BXtraTabPagePoruchy.Name
                Dim control As New uPanelGridPorucha
                page.AddPanel(control, LayNew)
                control.InitAsChildPanel(UPanelGridZariadeniePlynove, "Poruchy", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePrilohy.Name
                Dim control As New uPanelGridFileEcoSun
                page.AddPanel(control, LayNew)
                control.InitAsChildPanel(UPanelGridZariadeniePlynove, "Prilohy", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePoznamky.Name
                ' Unlike the other pages, this one receives MainCollection and the Poznamka name
                ' directly, so it depends on Load having run.
                Dim control As New Fw.Win.RTFpanel
                page.AddUserControl(control, Nothing)
                control.InitAsGridChild(UPanelGridZariadeniePlynove, MainCollection, "Poznamka", AplikaciaWin)

            Case BXtraTabPageHarmonogram.Name
                Dim control As New uPanelGridHarmonogramPrehliadok
                page.AddPanel(control, LayNew)
                control.InitAsChildPanel(UPanelGridZariadeniePlynove, "DefiniciePrehliadok", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPagePolozkyZariadenia.Name
                Dim control As New uPanelGridPolozkyZariadenia
                page.AddPanel(control, LayNew)
                control.InitAsChildPanel(UPanelGridZariadeniePlynove, "Polozky", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageTechnickeParametre.Name
                ' Set as view-only before it is added and initialized.
                Dim control As New TechParamPlynoveVTZV3
                control.LenPrezeranie = True
                page.AddUserControl(control, Nothing)
                control.InitAsGridChild(UPanelGridZariadeniePlynove, AplikaciaWin)

            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                Dim control As New Fw.Win.uPanelGrid
                page.AddPanel(control, LayNew)
                control.InitAsChildPanel(UPanelGridZariadeniePlynove, "BezpecnostnePrislusenstva", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageDokumentacia.Name
                Dim control As New uPanelGridZoznamDokumentacie
                page.AddPanel(control, LayNew)
                control.InitAsChildPanel(UPanelGridZariadeniePlynove, "ZoznamDokumentacie", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageObsluha.Name
                Dim control As New uPanelGridObsluhaVTZ
                page.AddPanel(control, LayNew)
                control.InitAsChildPanel(UPanelGridZariadeniePlynove, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)

            Case BXtraTabPageMaterial.Name
                ' Its suffix and its year property RokPolFS are set before it is added and bound
                ' to PolFS.
                Dim uPanelGridMaterial1 As New uPanelGridMaterial
                uPanelGridMaterial1.DC_Postfix = "material"
                uPanelGridMaterial1.RokProperty = "RokPolFS"
                page.AddPanel(uPanelGridMaterial1, LayNew)
                uPanelGridMaterial1.InitAsChildPanel(UPanelGridZariadeniePlynove, "PolFS", Nothing, AplikaciaWin, False, False)

        End Select
    End Sub

End Class
End Namespace

' Shows lifting equipment records (tVtzZariadenieZdvihacie) in a master grid panel, with tab pages
' whose panels follow the selected record. The constructor renames the master panel according to
' the global SposobEvidencie setting. Load then sets the matching DC_Postfix, builds the
' server-side collection and initializes the panel as parent, with EditZdvihacieVTZ as its edit
' form. Each tab page, when initialized, gets a child panel tied to the master panel by a related
' member name. The RTF notes page also reads MainCollection, so it depends on Load having run
' first.
Imports System.Windows.Forms
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win

Namespace SelneRix.Win.Vtz
Public Class GridZdvihacieVTZ
    Inherits bXtraForm

    ''' <summary>
    ''' Stays Nothing until the Load handler creates it.
    ''' </summary>
    Dim MainCollection As XPServerCollectionSourceSun

    ''' <summary>
    ''' The master panel can only be renamed after InitializeComponent has created it. A
    ''' SposobEvidencie of 1 gives the suffix _PodlaPrevadzky and 3 gives _Zakladne; any other value
    ''' keeps the designer name.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        'InitializeComponent() sa musí zavolať ako prvé, inak počas inicializácie môže nastať chyba
        If CType(Me.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieZdvihacie.Name = "UPanelGridZariadenieZdvihacie_PodlaPrevadzky"
        Else
            If CType(Me.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = 3 Then
                Me.UPanelGridZariadenieZdvihacie.Name = "UPanelGridZariadenieZdvihacie_Zakladne"
            End If
        End If

        ' Vložte akúkoľvek inicializáciu po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Chains to the main constructor so the designer controls exist before the grid parameters and
    ''' the form mode taken from them are stored.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' DC_Postfix follows the same rule as the panel name in the constructor. For example, a value
    ''' of 1 yields the name ..._PodlaPrevadzky and the postfix PodlaPrevadzky, while other values
    ''' leave the postfix unset.
    ''' </summary>
    Private Sub GridZdvihacieVTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim uow2 As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        If CType(Me.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieZdvihacie.DC_Postfix = "PodlaPrevadzky"
        Else
            If CType(Me.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SposobEvidencie = 3 Then
                Me.UPanelGridZariadenieZdvihacie.DC_Postfix = "Zakladne"
            End If
        End If

        ' The collection shares uow2 with everything the grid loads.
        Me.MainCollection = New XPServerCollectionSourceSun(uow2, GetType(tVtzZariadenieZdvihacie))

        Me.UPanelGridZariadenieZdvihacie.InitAsParent(Me.MainCollection, GetType(EditZdvihacieVTZ), Me.AplikaciaWin, False, False)
    End Sub

    ''' <summary>
    ''' Both pages read the same visibility key, so they are always shown or hidden together.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        Me.BXtraTabPagePrehliadky.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        Me.BXtraTabPagePoruchy.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
    End Sub

    ''' <summary>
    ''' Page.Name selects the panel to build. Each case creates the panel, adds it to the page with
    ''' LayNew, then attaches it to the master panel under the named related member. A page whose
    ''' name matches no case is left empty.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                ' Only this panel gets an explicit name, and its postfix is set before it is added
                ' to the page.
                Dim pnl As New uPanelGridPrehliadky
                pnl.Name = "uPanelGridPrehliadky_Polozky"
                pnl.DC_Postfix = "Polozky"
                page.AddPanel(pnl, Me.LayNew)
                pnl.InitAsChildPanel(Me.UPanelGridZariadenieZdvihacie, "Prehliadky", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPagePoruchy.Name
                Dim pnl As New uPanelGridPorucha
                page.AddPanel(pnl, Me.LayNew)
                pnl.InitAsChildPanel(Me.UPanelGridZariadenieZdvihacie, "Poruchy", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPagePrilohy.Name
                Dim pnl As New uPanelGridFileSelneRix
                page.AddPanel(pnl, Me.LayNew)
                pnl.InitAsChildPanel(Me.UPanelGridZariadenieZdvihacie, "Prilohy", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPagePoznamky.Name
                ' Unlike the grid pages, notes use an RTF control bound to the Poznamka member
                ' through MainCollection. If the page were initialized before Load, it would
                ' receive Nothing.
                Dim bxurc As New RTFpanel
                page.AddUserControl(bxurc, Nothing)
                bxurc.InitAsGridChild(Me.UPanelGridZariadenieZdvihacie, Me.MainCollection, "Poznamka", Me.AplikaciaWin)

            Case BXtraTabPageHarmonogram.Name
                Dim pnl As New uPanelGridHarmonogramPrehliadok
                page.AddPanel(pnl, Me.LayNew)
                pnl.InitAsChildPanel(Me.UPanelGridZariadenieZdvihacie, "DefiniciePrehliadok", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPagePolozkyZariadenia.Name
                Dim pnl As New uPanelGridPolozkyZariadenia
                page.AddPanel(pnl, Me.LayNew)
                pnl.InitAsChildPanel(Me.UPanelGridZariadenieZdvihacie, "Polozky", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPageTechnickeParametre.Name
                Dim pnl As New uPanelGridTechnickeParametre
                page.AddPanel(pnl, Me.LayNew)
                pnl.InitAsChildPanel(Me.UPanelGridZariadenieZdvihacie, "TechnickeParametre", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPageBezpecnostnePrislusenstvo.Name
                ' Safety accessories use the plain grid panel type with no specialized subclass.
                Dim pnl As New uPanelGrid
                page.AddPanel(pnl, Me.LayNew)
                pnl.InitAsChildPanel(Me.UPanelGridZariadenieZdvihacie, "BezpecnostnePrislusenstva", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPageDokumentacia.Name
                Dim pnl As New uPanelGridZoznamDokumentacie
                page.AddPanel(pnl, Me.LayNew)
                pnl.InitAsChildPanel(Me.UPanelGridZariadenieZdvihacie, "ZoznamDokumentacie", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPageObsluha.Name
                Dim pnl As New uPanelGridObsluhaVTZ
                page.AddPanel(pnl, Me.LayNew)
                pnl.InitAsChildPanel(Me.UPanelGridZariadenieZdvihacie, "ObsluhaZariadenia", Nothing, Me.AplikaciaWin, False, False)

            Case BXtraTabPageMaterial.Name
                Dim pnl As New uPanelGridMaterial
                ' DC_Postfix and RokProperty are set before AddPanel and InitAsChildPanel, in the
                ' same order as for the inspection panel.
                pnl.DC_Postfix = "material"
                pnl.RokProperty = "RokPolFS"
                page.AddPanel(pnl, Me.LayNew)
                pnl.InitAsChildPanel(Me.UPanelGridZariadenieZdvihacie, "PolFS", Nothing, Me.AplikaciaWin, False, False)

        End Select

    End Sub

End Class
End Namespace

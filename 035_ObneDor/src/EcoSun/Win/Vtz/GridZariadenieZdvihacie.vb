' Builds a form with one master grid panel over tVtzZariadenieZdvihacie records and several child
' panels, each bound to a member of that type. Both the constructor and the Load handler branch on
' the global SposobEvidencie setting. Only the values 1 and 3 change anything: the constructor
' renames the master panel and Load sets its DC_Postfix. Load creates a unit of work and a server
' collection source, initializes the master panel first, and then attaches every child panel to
' it.
Imports System
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class GridZariadenieZdvihacie
    Inherits ObneDor.Fw.Win.bXtraForm
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Úvodná inicializácia komponentu
        InitializeComponent()
        ' With any SposobEvidencie value other than 1 or 3, the master panel keeps its designer
        ' name.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieZdvihacie1.Name = "UPanelGridZariadenieZdvihacie_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieZdvihacie1.Name = "UPanelGridZariadenieZdvihacie_Zakladne"
        End If
    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        ' Chaining runs InitializeComponent and the panel renaming before the grid parameters and
        ' RezimFormu are stored.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridOrganizacia_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)

        UPanelGridZariadenieZdvihacie1.oAplikaciaData = AplikaciaData

        ' This mirrors the constructor's branching, so the panel name and DC_Postfix always come
        ' from the same setting value.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadenieZdvihacie1.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadenieZdvihacie1.DC_Postfix = "Zakladne"
        End If

        Dim ZariadeniaDS As XPServerCollectionSourceSun

        ' This single source backs the master grid and is passed again to the notes panel below.
        ZariadeniaDS = New XPServerCollectionSourceSun(uow, GetType(tVtzZariadenieZdvihacie))
        ' The master must be initialized before the children, because each InitAsChildPanel call
        ' receives this panel.
        UPanelGridZariadenieZdvihacie1.InitAsParent(ZariadeniaDS, GetType(EditZdvihacie), AplikaciaWin, False, False)


        UPanelGridPrehliadky.DC_Postfix = "Polozky"
        UPanelGridPrehliadky.InitAsChildPanel(UPanelGridZariadenieZdvihacie1, tVtzZariadenieZdvihacie.Fields.Prehliadky.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridPorucha.InitAsChildPanel(UPanelGridZariadenieZdvihacie1, tVtzZariadenieZdvihacie.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridDefiniciaPrehliadok.InitAsChildPanel(UPanelGridZariadenieZdvihacie1, tVtzZariadenieZdvihacie.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, False, False)
        ' Definition panel is the only child given an edit form type; two of its toolbar buttons
        ' are hidden here.
        UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = BarItemVisibility.Never
        UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = BarItemVisibility.Never
        UPanelGridFilePrilohy.InitAsChildPanel(UPanelGridZariadenieZdvihacie1, tVtzZariadenieZdvihacie.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridFileFoto.InitAsChildPanel(UPanelGridZariadenieZdvihacie1, tVtzZariadenieZdvihacie.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, False, False)

        RtFpanelPoznamky.InitAsGridChild(UPanelGridZariadenieZdvihacie1, ZariadeniaDS, tVtzZariadenieZdvihacie.Fields.Poznamka.PropertyName, AplikaciaWin)

        UPanelGridPolozkyZariadenia.InitAsChildPanel(UPanelGridZariadenieZdvihacie1, tVtzZariadenieZdvihacie.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridZoznamDokumetnacie1.InitAsChildPanel(UPanelGridZariadenieZdvihacie1, tVtzZariadenieZdvihacie.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, False, False)

        ' Unlike the other children, this member is named by a literal string rather than a Fields
        ' property name.
        UPanelGridObsluhaVTZ.InitAsChildPanel(UPanelGridZariadenieZdvihacie1, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)

    End Sub
End Class
End Namespace

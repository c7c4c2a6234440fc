' This form shows a master grid of tVtzZariadeniePlynove records with detail panels for the
' selected record. The constructor names the master panel by the global record-keeping mode. On
' Load, a unit of work and a server collection source feed the master panel, and every other panel
' is then bound to it through a property name of the master type. The master must be initialized
' before the children because each child receives it as parent. If the mode is neither value
' tested, the designer's Name and DC_Postfix are left unchanged.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Vtz
Public Class GridZariadeniePlynove
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akékoľvek inicializačné informácie za volanie InitializeComponent().
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = ESposobEvidencie.Podla_Prevadzky Then
            ' Set after InitializeComponent, which would otherwise overwrite the panel Name
            ' assigned here.
            UPanelGridZariadeniePlynove1.Name = "UPanelGridZariadeniePlynove_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = ESposobEvidencie.Zakladna Then
            UPanelGridZariadeniePlynove1.Name = "UPanelGridZariadeniePlynove_Zakladne"
        End If


    End Sub

#Region "window"
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chaining runs the mode-based naming before the grid parameters and form mode are
        ' applied.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

#End Region

    Private Sub GridOrganizacia_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' This single unit of work backs the master source; child panels get their data through
        ' the master's properties, not from separate sources.
        Dim lUow = New UnitOfWorkEcoSun(AplikaciaData)

        UPanelGridZariadeniePlynove1.oAplikaciaData = AplikaciaData
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = ESposobEvidencie.Podla_Prevadzky Then
            ' The postfix follows the same mode check as the constructor, so Name and DC_Postfix
            ' stay paired.
            UPanelGridZariadeniePlynove1.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = ESposobEvidencie.Zakladna Then
            UPanelGridZariadeniePlynove1.DC_Postfix = "Zakladne"
        End If

        Dim lXPServerCollectionSourceSun As New XPServerCollectionSourceSun(lUow, GetType(tVtzZariadeniePlynove))
        ' EditPlynove is passed as the editor type for master records.
        UPanelGridZariadeniePlynove1.InitAsParent(lXPServerCollectionSourceSun, GetType(EditPlynove), AplikaciaWin, False, False)

        UPanelGridPrehliadky.DC_Postfix = "Polozky"
        ' Child panels pass Nothing as editor type, except the inspection-definition panel below.
        UPanelGridPrehliadky.InitAsChildPanel(UPanelGridZariadeniePlynove1, tVtzZariadeniePlynove.Fields.Prehliadky.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridPorucha.InitAsChildPanel(UPanelGridZariadeniePlynove1, tVtzZariadeniePlynove.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridDefiniciaPrehliadok.InitAsChildPanel(UPanelGridZariadeniePlynove1, tVtzZariadeniePlynove.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, False, False)
        ' Two toolbar buttons are hidden only on the inspection-definition panel.
        UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = BarItemVisibility.Never
        UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = BarItemVisibility.Never


#Region "subory"
        UPanelGridFilePrilohy.InitAsChildPanel(UPanelGridZariadeniePlynove1, tVtzZariadeniePlynove.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelGridFileFoto.InitAsChildPanel(UPanelGridZariadeniePlynove1, tVtzZariadeniePlynove.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, False, False)
#End Region

#Region "poznamky"
        ' The notes panel also takes the master's collection source, besides the Poznamka property
        ' name.
        RtFpanelPoznamky.InitAsGridChild(UPanelGridZariadeniePlynove1, lXPServerCollectionSourceSun, tVtzZariadeniePlynove.Fields.Poznamka.PropertyName, AplikaciaWin)
#End Region

#Region "Polozky zariadenia"
        UPanelGridPolozkyZariadenia.InitAsChildPanel(UPanelGridZariadeniePlynove1, tVtzZariadeniePlynove.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, False, False)
#End Region

#Region "Doplňujúca dokumentácia"
        UPanelGridZoznamDokumetnacie1.InitAsChildPanel(UPanelGridZariadeniePlynove1, tVtzZariadeniePlynove.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, False, False)
#End Region

#Region "Obsluha VTZ"
        ' A string literal is used here instead of a Fields constant, so it must match the
        ' property name exactly.
        UPanelGridObsluhaVTZ.InitAsChildPanel(UPanelGridZariadeniePlynove1, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)
#End Region
    End Sub
End Class
End Namespace

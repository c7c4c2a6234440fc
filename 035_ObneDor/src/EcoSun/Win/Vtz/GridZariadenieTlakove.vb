' Sets up a master-detail grid form for tVtzZariadenieTlakove records. The constructor names the
' main panel according to the global SposobEvidencie setting. Load gives that panel a server-side
' collection source and EditTlakove as its editor. It then attaches every other panel as a child
' bound to one property of the selected record, so the parent panel must be initialized before any
' child. The second constructor runs the first, then stores the form parameters and their
' RezimFormu.
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class GridZariadenieTlakove

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Only the two listed SposobEvidencie values rename the panel; any other value leaves the
        ' name the designer assigned.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = SposobEvidencieOBJ.DefinovanaPodlaPrevadzky Then
            UPanelGridZariadenieTlakove1.Name = "UPanelGridZariadenieTlakove_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = SposobEvidencieOBJ.ZakladnaEvidencia Then
            UPanelGridZariadenieTlakove1.Name = "UPanelGridZariadenieTlakove_Zakladne"
        End If
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chaining first runs InitializeComponent and the panel naming, so the panels exist before
        ' GridFormParam is assigned.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridOrganizacia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUow As UnitOfWorkEcoSun
        lUow = New UnitOfWorkEcoSun(AplikaciaData)

        UPanelGridZariadenieTlakove1.oAplikaciaData = AplikaciaData
        ' Same two-way choice as in the constructor, here setting DC_Postfix; with any other
        ' SposobEvidencie value DC_Postfix is left unchanged.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = SposobEvidencieOBJ.DefinovanaPodlaPrevadzky Then
            UPanelGridZariadenieTlakove1.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = SposobEvidencieOBJ.ZakladnaEvidencia Then
            UPanelGridZariadenieTlakove1.DC_Postfix = "Zakladne"
        End If
        ' This one source object is also passed to RtFpanelPoznamky below, so the notes panel and
        ' the parent grid share it.
        Dim sourceObjekt = New XPServerCollectionSourceSun(lUow, GetType(tVtzZariadenieTlakove))
        ' The parent is initialized first because each child init below takes
        ' UPanelGridZariadenieTlakove1 as its parent.
        UPanelGridZariadenieTlakove1.InitAsParent(sourceObjekt, GetType(EditTlakove), AplikaciaWin, False, False)
        UPanelGridPrehliadky.DC_Postfix = "Polozky"
        UPanelGridPrehliadky.InitAsChildPanel(UPanelGridZariadenieTlakove1, tVtzZariadenieTlakove.Fields.Prehliadky.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelGridPorucha.InitAsChildPanel(UPanelGridZariadenieTlakove1, tVtzZariadenieTlakove.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelGridDefiniciaPrehliadok.InitAsChildPanel(UPanelGridZariadenieTlakove1, tVtzZariadenieTlakove.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, False, False)
        ' The two buttons are hidden only after InitAsChildPanel has run for this panel.
        UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridFilePrilohy.InitAsChildPanel(UPanelGridZariadenieTlakove1, tVtzZariadenieTlakove.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelGridFileFoto.InitAsChildPanel(UPanelGridZariadenieTlakove1, tVtzZariadenieTlakove.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, False, False)
        RtFpanelPoznamky.InitAsGridChild(UPanelGridZariadenieTlakove1, sourceObjekt, tVtzZariadenieTlakove.Fields.Poznamka.PropertyName, AplikaciaWin)
        UPanelGridPolozkyZariadenia.InitAsChildPanel(UPanelGridZariadenieTlakove1, tVtzZariadenieTlakove.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelGridZoznamDokumetnacie1.InitAsChildPanel(UPanelGridZariadenieTlakove1, tVtzZariadenieTlakove.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, False, False)
        ' The property is given as a literal string, not through tVtzZariadenieTlakove.Fields, so
        ' it must exactly match the property name.
        UPanelGridObsluhaVTZ.InitAsChildPanel(UPanelGridZariadenieTlakove1, "ObsluhaZariadenia", Nothing, AplikaciaWin, False, False)
    End Sub
End Class
End Namespace

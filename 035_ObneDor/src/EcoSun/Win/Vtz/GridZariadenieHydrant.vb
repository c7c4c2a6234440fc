' Shows a grid of tVtzZariadenieHydrant records with child panels for that record's inspections,
' faults, inspection definitions, attachments, photos, items, documentation list and note. The
' constructor names the master panel from the global SposobEvidencie setting, and Load gives it
' the matching DC_Postfix. Load then builds one unit of work and server collection source, sets up
' the master panel as the parent, and attaches each child panel to it by a property name of
' tVtzZariadenieHydrant.
Namespace EcoSun.Win.Vtz
Public Class GridZariadenieHydrant
    Inherits ObneDor.Fw.Win.bXtraForm
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je potrebné pre ▒tarcu ▒abl³n.
        InitializeComponent()
        ' Only SposobEvidencie values 1 and 3 rename the panel; any other value keeps the name set
        ' by InitializeComponent.
        If CType(Me.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieHydrant1.Name = "UPanelGridZariadenieHydrant_PodlaPrevadzky"
        ElseIf CType(Me.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieHydrant1.Name = "UPanelGridZariadenieHydrant_Zakladne"
        End If

    End Sub
    ''' <summary>
    ''' Chains to the first constructor, then takes RezimFormu from the parameters, so
    ''' lGridFormParametre must not be Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu

    End Sub

    Private Sub GridOrganizacia_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' This unit of work feeds the one collection source that both the master grid and the
        ' notes panel use.
        Dim lUOW As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Me.UPanelGridZariadenieHydrant1.oAplikaciaData = Me.AplikaciaData

        ' Same two cases as in the constructor; for other values DC_Postfix stays unchanged.
        If CType(Me.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieHydrant1.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(Me.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieHydrant1.DC_Postfix = "Zakladne"
        End If

        Dim lCollectionSource As New Fw.Data.XPServerCollectionSourceSun(lUOW, GetType(Data.tVtzZariadenieHydrant))

        ' EditHydrant is passed as the edit form type for master records.
        Me.UPanelGridZariadenieHydrant1.InitAsParent(lCollectionSource, GetType(EditHydrant), Me.AplikaciaWin, False, False)

        'inicializacia podriadeneho panela - zialana polozka CZariadenie.Prehliadky
        Me.UPanelGridPrehliadky1.DC_Postfix = "Polozky"
        Me.UPanelGridPrehliadky1.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, Data.tVtzZariadenieHydrant.Fields.Prehliadky.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        Me.UPanelGridPorucha.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, Data.tVtzZariadenieHydrant.Fields.Poruchy.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        ' Only this child panel gets an edit form type; the other child panels pass Nothing.
        Me.UPanelGridDefiniciaPrehliadok.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, Data.tVtzZariadenieHydrant.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), Me.AplikaciaWin, False, False)

        ' Hides two toolbar buttons on the inspection-definitions panel alone.
        Me.UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridDefiniciaPrehliadok.BarButtonItemUnLock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never


        Me.UPanelGridFilePrilohy.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, Data.tVtzZariadenieHydrant.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridFileFoto.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, Data.tVtzZariadenieHydrant.Fields.Obrazky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        ' The note panel takes the master's collection source and the Poznamka property instead of
        ' a child collection.
        Me.RtFpanelPoznamky.InitAsGridChild(Me.UPanelGridZariadenieHydrant1, lCollectionSource, Data.tVtzZariadenieHydrant.Fields.Poznamka.PropertyName, Me.AplikaciaWin)
        Me.UPanelGridPolozkyZariadenia.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, Data.tVtzZariadenieHydrant.Fields.Polozky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridZoznamDokumetnacie1.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, Data.tVtzZariadenieHydrant.Fields.ZoznamDokumentacie.PropertyName, Nothing, Me.AplikaciaWin, False, False)

    End Sub

End Class
End Namespace

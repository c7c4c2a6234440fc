' Shows electrical devices (tVtzZariadenieElektricke) in a server-mode grid panel and binds a set
' of detail panels to the selected device. The constructor names the main panel by the
' record-keeping mode in the global settings. Load then sets the matching DC_Postfix, picks the
' device editor by the configured VTZ view type and initialises each child panel against
' UPanelGridZariadenieElektricke1 through a device member name. One UnitOfWorkEcoSun created in
' Load feeds both the collection source and the inspection type filter.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Vtz
Public Class GridZariadenieElektricke
    Inherits bXtraForm


    ''' <summary>
    ''' The panel is renamed only after InitializeComponent has created it, so the rename must stay
    ''' below that call.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        If DirectCast(MyBase.AplikaciaData,AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = enumSposobEvidencie.PodlaPrevadzky Then
            ' For example, PodlaPrevadzky mode gives the name
            ' "UPanelGridZariadenieElektricke_PodlaPrevadzky". Any other SposobEvidencie keeps the
            ' designer name.
            Me.UPanelGridZariadenieElektricke1.Name = "UPanelGridZariadenieElektricke_PodlaPrevadzky"
        ElseIf DirectCast(MyBase.AplikaciaData,AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = enumSposobEvidencie.Zakladne Then
            Me.UPanelGridZariadenieElektricke1.Name = "UPanelGridZariadenieElektricke_Zakladne"
        End If

    End Sub

    ''' <summary>
    ''' lGridFormParametre must not be Nothing, because RezimFormu is read from it right after it is
    ''' stored.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridZariadenieElektricke_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This unit of work backs the grid's collection source and also supplies the type id used
        ' in the inspection filter below.
        Dim oUow As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Me.UPanelGridZariadenieElektricke1.oAplikaciaData = Me.AplikaciaData

        ' This repeats the two-way choice from the constructor. Any other mode leaves DC_Postfix
        ' at the value the panel already holds.
        If DirectCast(MyBase.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = enumSposobEvidencie.PodlaPrevadzky Then
            Me.UPanelGridZariadenieElektricke1.DC_Postfix = "PodlaPrevadzky"
        ElseIf DirectCast(MyBase.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = enumSposobEvidencie.Zakladne Then
            Me.UPanelGridZariadenieElektricke1.DC_Postfix = "Zakladne"
        End If

        ' The notes panel reuses this source, so it shows the Poznamka of the same row the parent
        ' grid shows.
        Dim CollectionSource As New XPServerCollectionSourceSun(oUow, GetType(tVtzZariadenieElektricke))

        ' DrareLia and FenveTec share the EditElektrickeVTZ editor. A value with no case leaves the
        ' device panel without InitAsParent, while the child panels below still bind to it.
        Select Case DirectCast(MyBase.AplikaciaData,AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ
            Case enumVzhliadEditVTZ.DrareLia
                Me.UPanelGridZariadenieElektricke1.InitAsParent(CollectionSource, GetType(EditElektrickeVTZ), AplikaciaWin, False, False)
            Case enumVzhliadEditVTZ.FenveTec
                Me.UPanelGridZariadenieElektricke1.InitAsParent(CollectionSource, GetType(EditElektrickeVTZ), AplikaciaWin, False, False)
            ' Only ZalveZo uses the EditElektricke editor instead of EditElektrickeVTZ.
            Case enumVzhliadEditVTZ.ZalveZo
                Me.UPanelGridZariadenieElektricke1.InitAsParent(CollectionSource, GetType(EditElektricke), AplikaciaWin, False, False)
        End Select




        ' The inspections panel binds to the Prehliadky member. It also gets a criterion that
        ' ObjectType equals the persisted type id of tPrehliadka, so rows of other object types in
        ' that collection are hidden.
        Me.UPanelGridPrehliadky.DC_Postfix = "PolozkyElektricke"
        'UpanelGridPrehliadky sa netyka sekcii ani typov revizií
        Me.UPanelGridPrehliadky.InitAsChildPanelCriteria(Me.UPanelGridZariadenieElektricke1, tVtzZariadenieElektricke.Fields.Prehliadky.PropertyName, Nothing, Me.AplikaciaWin, False, False, _
                            New BinaryOperator("ObjectType", oUow.GetObjectType(oUow.GetClassInfo(GetType(tPrehliadka)))))

        ' This member and ObsluhaZariadenia below are given as string literals, not through
        ' Fields, so renaming those properties will not be caught at compile time.
        Me.UPanelGridPolozkyRozvadzaca1.InitAsChildPanel(Me.UPanelGridZariadenieElektricke1, "PolozkyRozvadzaca", Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridPorucha.InitAsChildPanel(Me.UPanelGridZariadenieElektricke1, tVtzZariadenieElektricke.Fields.Poruchy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.RtFpanelPoznamky.InitAsGridChild(Me.UPanelGridZariadenieElektricke1, CollectionSource, tVtzZariadenieElektricke.Fields.Poznamka.PropertyName, Me.AplikaciaWin)
        Me.UPanelGridFileFoto.InitAsChildPanel(Me.UPanelGridZariadenieElektricke1, tVtzZariadenieElektricke.Fields.Obrazky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridFilePrilohy.InitAsChildPanel(Me.UPanelGridZariadenieElektricke1, tVtzZariadenieElektricke.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        ' The inspection definitions panel is the only child given its own editor type. The other
        ' children pass Nothing.
        Me.UPanelGridDefiniciaPrehliadok.InitAsChildPanel(Me.UPanelGridZariadenieElektricke1, tVtzZariadenieElektricke.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), Me.AplikaciaWin, False, False)

        ' These buttons are hidden after InitAsChildPanel, which ensures the panel's bar is
        ' already set up when they are changed.
        Me.UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridPolozkyZariadenia.InitAsChildPanel(Me.UPanelGridZariadenieElektricke1, tVtzZariadenieElektricke.Fields.PolozkyZariadenia.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridZoznamDokumetnacie1.InitAsChildPanel(Me.UPanelGridZariadenieElektricke1, tVtzZariadenieElektricke.Fields.ZoznamDokumentacie.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridObsluhaVTZ.InitAsChildPanel(Me.UPanelGridZariadenieElektricke1, "ObsluhaZariadenia", Nothing, Me.AplikaciaWin, False, False)

    End Sub
End Class
End Namespace

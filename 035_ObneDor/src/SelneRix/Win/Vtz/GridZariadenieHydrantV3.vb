' Shows a grid of tVtzZariadenieHydrant records together with a set of linked panels. The
' constructor and the Load handler both read the global SposobEvidencie setting. A value of 1 or 3
' gives the main grid panel its own name and DC_Postfix; any other value leaves both as they were.
' On Load the main panel is set up as the parent over a server-side collection source, and every
' other panel is then set up as a child of it. Most of the children are bound to one property of
' the hydrant record.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Namespace SelneRix.Win.Vtz
Public Class GridZariadenieHydrantV3
    Inherits bXtraForm
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' This runs after InitializeComponent because the panel field only holds a control once
        ' that call has created it.
        If CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieHydrant1.Name = "UPanelGridZariadenieHydrant_PodlaPrevadzky"
        ElseIf CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieHydrant1.Name = "UPanelGridZariadenieHydrant_Zakladne"
        End If
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' Chains to the first constructor, so the panel name is already set when the parameters
        ' are stored. Passing Nothing for lGridFormParametre throws when RezimFormu is read.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub
    Private Sub GridOrganizacia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
        oUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Me.UPanelGridZariadenieHydrant1.oAplikaciaData = Me.AplikaciaData
        If CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadenieHydrant1.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadenieHydrant1.DC_Postfix = "Zakladne"
        End If
        ' One unit of work backs this source, and the notes panel below receives the same source
        ' object.
        Dim source As New XPServerCollectionSourceSun(oUow, GetType(ObneDor.EcoSun.Data.tVtzZariadenieHydrant))

        ' The parent is set up before the children, since each child's init takes it as an
        ' argument. EditHydrantV3 is the edit form type given for its records.
        Me.UPanelGridZariadenieHydrant1.InitAsParent(source, GetType(EditHydrantV3), Me.AplikaciaWin, False, False)
        Me.TechParamHydrantV31.InitAsGridChild(Me.UPanelGridZariadenieHydrant1)
        Me.UPanelGridNedostatky.InitAsGridChild(Me.UPanelGridZariadenieHydrant1, Me.AplikaciaWin)
        Me.PanelObrazky.InitAsGridChild(Me.UPanelGridZariadenieHydrant1)

        Me.UPanelGridPrehliadky1.DC_Postfix = "Polozky"
        ' Children are linked through property names from tVtzZariadenieHydrant.Fields rather than
        ' literal strings, so a renamed property fails at compile time.
        Me.UPanelGridPrehliadky1.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, ObneDor.EcoSun.Data.tVtzZariadenieHydrant.Fields.Prehliadky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridPorucha.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, ObneDor.EcoSun.Data.tVtzZariadenieHydrant.Fields.Poruchy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridDefiniciaPrehliadok.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, ObneDor.EcoSun.Data.tVtzZariadenieHydrant.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), Me.AplikaciaWin, False, False)


        ' These two bar buttons are hidden only on UPanelGridDefiniciaPrehliadok, after its init
        ' has run.
        Me.UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridFilePrilohy.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, ObneDor.EcoSun.Data.tVtzZariadenieHydrant.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.RtFpanelPoznamky.InitAsGridChild(Me.UPanelGridZariadenieHydrant1, source, ObneDor.EcoSun.Data.tVtzZariadenieHydrant.Fields.Poznamka.PropertyName, Me.AplikaciaWin)

        Me.UPanelGridPolozkyZariadenia.InitAsChildPanel(Me.UPanelGridZariadenieHydrant1, ObneDor.EcoSun.Data.tVtzZariadenieHydrant.Fields.Polozky.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        ' VB names are case-insensitive, so uPanelGridZariadenieHydrant1 is the same parent panel
        ' used above.
        Me.uPanelGridZoznamDokumetnacie1.InitAsChildPanel(Me.uPanelGridZariadenieHydrant1, ObneDor.EcoSun.Data.tVtzZariadenieHydrant.Fields.ZoznamDokumentacie.PropertyName, Nothing, Me.AplikaciaWin, False, False)

    End Sub

End Class
End Namespace

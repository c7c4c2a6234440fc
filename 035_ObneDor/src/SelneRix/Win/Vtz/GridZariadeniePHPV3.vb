' Shows tVtzZariadeniePHP records in a master grid with linked detail panels. The constructor
' renames the master panel to match the configured SposobEvidencie. Load then sets the matching
' DC_Postfix, opens one unit of work and a collection source, initializes the master panel, and
' binds each detail panel to it. The detail panels take the master panel as their parent, so the
' master must be initialized before them.
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

Namespace SelneRix.Win.Vtz
''' <summary>
''' A form whose grids are filled only in its Load handler, after construction has finished.
''' </summary>
Public Class GridZariadeniePHPV3
    Inherits bXtraForm

#Region " Properties "

#End Region

#Region " Constructors "

    ''' <summary>
    ''' AplikaciaData must be an AplikaciaDataSelnerix, or the casts here and in Load fail.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        ' The base constructor runs first, so AplikaciaData is available to the casts below.
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        '-------------------------------------------------------------------------------
        'ak je konfigurovany viacmenny mod, je potrebne v danych uPanelGridoch meniť DC_Postfix, aby sa ukladali nastavenia pod spravnym menom
        If CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = TypEvidencieVTZ.PodlaPrevadzkyVelkychCelkov Then
            ' If SposobEvidencie matches neither branch, the panel keeps its designer name.
            UPanelGridZariadeniePHP1.Name = "UPanelGridZariadeniePHP_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = TypEvidencieVTZ.Zakladne Then
            UPanelGridZariadeniePHP1.Name = "UPanelGridZariadeniePHP_Zakladne"
        End If
        '-------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' The two-argument overload runs the whole single-argument constructor first, including the
    ''' panel renaming, before it stores the parameters.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        ' RezimFormu is copied from the parameters, so lGridFormParametre must not be Nothing.
        RezimFormu = GridFormParam.RezimFormu

    End Sub

#End Region


    Private Sub GridPHP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This unit of work is passed to the collection source below, so the master grid works
        ' through it.
        Dim objUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        Me.UPanelGridZariadeniePHP1.oAplikaciaData = AplikaciaData

        'DATA SOURCE
        If CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = TypEvidencieVTZ.PodlaPrevadzkyVelkychCelkov Then
            ' Uses the same two-way branch as the constructor; with any other mode DC_Postfix
            ' keeps its current value.
            UPanelGridZariadeniePHP1.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = TypEvidencieVTZ.Zakladne Then
            UPanelGridZariadeniePHP1.DC_Postfix = "Zakladne"
        End If

        'Toto nasledujúce riadky sa robia viacmenej vždy pre každý GRID
        Dim lDataSource As New XPServerCollectionSourceSun(objUow, GetType(ObneDor.EcoSun.Data.tVtzZariadeniePHP))
        ' The editor type EditPHPV3 is registered here, and every later Init call takes this
        ' master panel as its parent.
        UPanelGridZariadeniePHP1.InitAsParent(lDataSource, GetType(EditPHPV3), AplikaciaWin, False, False)
        UPanelGridNedostatky.InitAsGridChild(UPanelGridZariadeniePHP1, AplikaciaWin)
        PanelObrazky.InitAsGridChild(UPanelGridZariadeniePHP1)
        ' DC_Postfix is set before InitAsChildPanel, so the postfix is already in place while that
        ' panel initializes.
        UPanelGridPrehliadky.DC_Postfix = "Polozky"
        ' Each child panel is bound to the master by the name of a collection property on
        ' tVtzZariadeniePHP.
        UPanelGridPrehliadky.InitAsChildPanel(UPanelGridZariadeniePHP1, ObneDor.EcoSun.Data.tVtzZariadeniePHP.Fields.Prehliadky.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelGridPorucha.InitAsChildPanel(UPanelGridZariadeniePHP1, ObneDor.EcoSun.Data.tVtzZariadeniePHP.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, False, False)
        ' Only this child panel gets an editor type; the other child panels get Nothing.
        UPanelGridDefiniciaPrehliadok.InitAsChildPanel(UPanelGridZariadeniePHP1, ObneDor.EcoSun.Data.tVtzZariadeniePHP.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, False, False)
        ' Both buttons are hidden right after initialization, which keeps them hidden from the
        ' start.
        UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '----------------------------------------------------------------------------------------
        'Priloha - PrilohyData
        UPanelGridFilePrilohy.InitAsChildPanel(UPanelGridZariadeniePHP1, ObneDor.EcoSun.Data.tVtzZariadeniePHP.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)

        '----------------------------------------------------------------------------------------
        'Poznamka (voliteľné)   - musí vedieť o objekte master - pre načítánie
        '----------------------------------------------------------------------------------------
        'INIT   - RTFpanel.vb
        RtFpanelPoznamky.InitAsGridChild(UPanelGridZariadeniePHP1, lDataSource, ObneDor.EcoSun.Data.tVtzZariadeniePHP.Fields.Poznamka.PropertyName, AplikaciaWin)

        ' The last two detail grids are bound like the others, each through its own collection
        ' property.
        UPanelGridPolozkyZariadenia.InitAsChildPanel(UPanelGridZariadeniePHP1, ObneDor.EcoSun.Data.tVtzZariadeniePHP.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelGridZoznamDokumetnacie1.InitAsChildPanel(UPanelGridZariadeniePHP1, ObneDor.EcoSun.Data.tVtzZariadeniePHP.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, False, False)
        '----------------------------------------------------------------------------------------

    End Sub

End Class
End Namespace

' Shows trained persons in a master panel with three dependent child panels. On load it builds a
' server-side collection of tOsoba records filtered to OsobaJeSkolena = True. It binds that
' collection to the parent panel, using an edit form chosen by a global setting. It then attaches
' each child panel to a collection property of the selected person. NastavZalozky runs last, once
' the panels exist.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Vtz
Public Class GridSkolenaOsoba
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        ' Me.New has already run InitializeComponent, so the grid parameters and mode are applied
        ' after designer setup.
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridSkolenaOsoba_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' The "?" placeholder is bound to True, so only persons flagged as trained are loaded.
        Dim lCollection As New XPServerCollectionSourceSun(lUow, GetType(tOsoba), CriteriaOperator.Parse("OsobaJeSkolena=?", True), False)
        If DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladOsoby Then
            UPanelSkolenaOsoba.InitAsParent(lCollection, GetType(EditOsobaN), Me.AplikaciaWin, False, False)
        Else
            UPanelSkolenaOsoba.InitAsParent(lCollection, GetType(EditOsoba), Me.AplikaciaWin, False, False)
        End If

        ' Child panels are initialized after the parent because each binds to the named property
        ' of the parent's current row.
        UPanelSkolenieOpakovane.InitAsChildPanel(UPanelSkolenaOsoba, tOsoba.Fields.Skolenia.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridFilePrilohy.InitAsChildPanel(Me.UPanelSkolenaOsoba, tOsoba.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        UPanelOsvedcenieOsoba.InitAsChildPanel(UPanelSkolenaOsoba, tOsoba.Fields.OsvedcenieOsoba.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        Me.NastavZalozky()
    End Sub

    Private Sub NastavZalozky()
        ' In the designer the panels are not initialized, so button changes are skipped.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        'Skolenia opakovane
        UPanelSkolenieOpakovane.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelSkolenieOpakovane.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

End Class
End Namespace

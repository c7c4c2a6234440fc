' Builds a form with three chained grid panels: a parent grid loaded from a collection of
' tPamPracovnyPomer objects, a child panel showing its "Hodnotenie" member, and a grandchild panel
' showing the child's "Faktory" member. All the data comes through one unit of work created in the
' constructor and disposed when the form closes. The grandchild panel has its toolbar items
' hidden.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraRichEdit.Model

Namespace EcoSun.Win.Pam
Public Class GridHodnotenieZamestnancov
    Inherits bXtraForm

    Dim uow As UnitOfWorkEcosunPam

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Created before InitializeComponent so that it exists when Load builds the parent
        ' collection on it.
        uow = New UnitOfWorkEcosunPam(AplikaciaData)
        InitializeComponent()
    End Sub

    Private Sub GridHodnotenieZamestnancov_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lXPCollection As XPCollectionSun = New XPCollectionSun(uow, GetType(tPamPracovnyPomer))
        UPanelGridPracovnyPomer1.InitAsParent(lXPCollection, GetType(EditPracovnyPomer2), AplikaciaWin, False, False, Nothing)
        ' Each child panel receives an already initialised parent panel plus the member name to
        ' show, so the parent must be set up first.
        UPanelGridHodnotenie1.InitAsChildPanel(UPanelGridPracovnyPomer1, "Hodnotenie", Nothing, AplikaciaWin, False, False)
        UPanelGridHodnotenieFaktory1.InitAsChildPanel(UPanelGridHodnotenie1, "Faktory", Nothing, AplikaciaWin, False, False)

        UPanelGridHodnotenieFaktory1.BarCheckItemFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHodnotenieFaktory1.BarButtonItemFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        UPanelGridHodnotenieFaktory1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHodnotenieFaktory1.BarButtonItemCopy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHodnotenieFaktory1.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHodnotenieFaktory1.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    Private Sub GridSpracovanieMzdy_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Disposed on closing, so the grids must not use the unit of work after the form closes.
        uow.Dispose()
    End Sub

    Public Sub ObnovNacitanieDatGridu()
        UPanelGridPracovnyPomer1.GridView.RefreshData()
    End Sub

    Public Overrides Function KontrolujOpravnenie(lAkeOpravnenie As String) As Boolean
        ' Ignores the requested permission name and always checks "PristupAgendaPAM", so every
        ' access check on this form depends on that one permission.
        Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")
    End Function

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace

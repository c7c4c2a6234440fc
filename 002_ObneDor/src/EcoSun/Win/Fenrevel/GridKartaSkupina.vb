' Shows tKartaSkupina records in a grid whose mode is chosen at load from
' GridFormParam.ParentObject. Without a parent, the grid is bound as a standalone list to a
' server-mode collection source, with a picture panel and layout group shown. With a parent, it
' edits that object's "ZlavyNaTovaroveSkupiny" collection, and the picture area is hidden. Both
' constructors set ModulLock before InitializeComponent.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridKartaSkupina
    Inherits bXtraFormEcoSun

    Public Overrides Property ModulLock As eAplikaciaTyp

    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        Me.ModulLock = eAplikaciaTyp.pZlavyNaTovaroveSkupiny
        ' Dieses Aufruf ist erforderlich.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        Me.ModulLock = eAplikaciaTyp.pZlavyNaTovaroveSkupiny
        ' Dieses Aufruf ist erforderlich.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GridSklad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The unit of work and collection source are built on every load, but only the parent-less
        ' branch passes them to the grid.
        Dim ltUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim CollectionSource As XPServerCollectionSourceSun

        CollectionSource = New XPServerCollectionSourceSun(ltUow, GetType(tKartaSkupina))

        UPanelGridTovarSkup.RokVisible = True

        If GridFormParam.ParentObject Is Nothing Then
            UPanelGridTovarSkup.oFwObrazkovyHelper = New ObrazkovyHelperKarty(Me.AplikaciaWin, UPanelGridTovarSkup, Nothing, False, GetType(tKartaSkupina))
            UPanelGridTovarSkup.oFwObrazkovyHelper.InitAsPanelObrazkov(PanelPreObrazkyTovSkupiny, "Tovarove_Skupiny", "Tovarová skupina", False, Me.AplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky, DirectCast(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreEditorHTML, 4)
            UPanelGridTovarSkup.InitAsParent(CollectionSource, Nothing, Me.AplikaciaWin, False, False)
            LayoutControlGroupObrazok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            PanelPreObrazkyTovSkupiny.Visible = True
        Else
            Me.Text = "Tovarovo-odberateľké zľavy"
            ' In child mode the grid takes its rows from the parent's named collection rather than
            ' from CollectionSource.
            UPanelGridTovarSkup.InitAsChildEdit(GridFormParam.ParentObject, "ZlavyNaTovaroveSkupiny", Nothing, Me.AplikaciaWin, True, Nothing, True)
            PanelPreObrazkyTovSkupiny.Visible = False
            LayoutControlGroupObrazok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs)
        Dim lIdx As Integer = 0


        ' Converts the focused row handle to a data source index. A negative value means no data
        ' row is focused, so the handler exits before reading a row.
        lIdx = UPanelGridTovarSkup.GridView.GetDataSourceRowIndex(UPanelGridTovarSkup.GridView.FocusedRowHandle)


        If lIdx < 0 Then Exit Sub
        Dim XP As XPObjectObneDor = DirectCast(UPanelGridTovarSkup.GridView.GetRow(lIdx), XPObjectObneDor)

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim layoutControlName As String = DirectCast(sender, bLayoutControl).LayoutVersion
        ' A saved layout is kept only when its version equals the control's current LayoutVersion.
        ' For example, a saved "1" against a current "2" falls through and restores the designer
        ' default.
        If (e.PreviousVersion = layoutControlName) Then
            Return
        End If
        BLayoutControl1.RestoreDefaultLayout()
    End Sub
End Class
End Namespace

' Lists tZdravPoistovna records in a grid backed by a server-mode XPO collection source, opens
' EditZdravPoistovna for editing, and turns deletion off. An optional child panel shows the
' attachments of the selected record. The constructor flag decides whether that panel is set up on
' Load or its layout is hidden. When the panel is visible, Shown applies the newest-first sort
' again and selects the first row.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam

Public Class GridZdravPoistovna : Inherits bXtraForm
    ''' <summary>
    ''' Defaults to True, so only the three-argument constructor can hide attachments; Load and
    ''' Shown both read it.
    ''' </summary>
    Private ReadOnly mPrilohyViditelnost As Boolean = True

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        ' The form mode comes from these parameters, so lGridFormParametre must not be Nothing.
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As GridFormParametre, prilohyViditelnost As Boolean)
        Me.New(lAplikaciaWin, lGridFormParametre)
        mPrilohyViditelnost = prilohyViditelnost
    End Sub
    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ldataSourcePAM As XPServerCollectionSourceSun = Nothing
        Dim uosPAM As New Ecosun.Data.UnitOfWorkEcosunPam(AplikaciaData)
        ldataSourcePAM = New XPServerCollectionSourceSun(uosPAM, GetType(tZdravPoistovna))

        UPanelGridZdravPoistovna.InitAsParent(ldataSourcePAM, GetType(EditZdravPoistovna), AplikaciaWin, False, False)
        UPanelGridZdravPoistovna.VymazDisabled = True
        If mPrilohyViditelnost Then
            ' The child panel is bound to the parent grid panel initialised just above.
            UPanelGridFilePrilohy.InitAsChildPanel(UPanelGridZdravPoistovna, "Prilohy", Nothing, AplikaciaWin, False, False)

            UPanelGridFilePrilohy.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            ZotriedPrilohy()
        Else
            LayNewPouzit = False
            BXtraTabControl1.Visible = False
            LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            SplitterItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub GridDDS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If mPrilohyViditelnost Then
            ' With the descending sort in place, MoveFirst selects the most recently added
            ' attachment.
            ZotriedPrilohy()

            Me.UPanelGridFilePrilohy.GridView.MoveFirst()
        End If
    End Sub

    Private Sub ZotriedPrilohy()
        ' The grid's own sorting is cleared so that the collection-level sort set below decides
        ' the order.
        UPanelGridFilePrilohy.GridView.SortInfo.ClearSorting()
        Dim sortDatum As DevExpress.Xpo.SortingCollection = New DevExpress.Xpo.SortingCollection()
        sortDatum.Add(New DevExpress.Xpo.SortProperty($"{"DatumPridania"}", DevExpress.Xpo.DB.SortingDirection.Descending))
        ' The cast throws InvalidCastException if the child DataSource is not an XPCollectionSun.
        CType(UPanelGridFilePrilohy.DataSource, XPCollectionSun).Sorting = sortDatum
    End Sub
End Class
End Namespace

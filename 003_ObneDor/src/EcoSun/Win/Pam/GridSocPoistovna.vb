' Shows a grid of social insurance records (Data.tSocPoistovna) whose rows are edited in
' EditSocPoistovna and cannot be deleted, with an optional child panel of attachments.
' PrilohyViditelnost, set only by the three-argument constructor, decides whether the attachment
' panel is initialized or its layout hidden. When attachments are shown, the Load, Shown and
' Activated handlers each reapply newest-first sorting on the attachment collection.
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pam
Public Class GridSocPoistovna
    Inherits bXtraForm


    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        ' Chains to the first constructor so InitializeComponent runs before the grid parameters
        ' are stored.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        rezimFormu = GridFormParam.RezimFormu

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre, ByVal prilohyViditelnost As Boolean)
        Me.New(lAplikaciaWin, lGridFormParametre)
        Me.PrilohyViditelnost = prilohyViditelnost
    End Sub

    ''' <summary>
    ''' ReadOnly but still assignable in a constructor, and it defaults to True, so the first two
    ''' constructors show attachments.
    ''' </summary>
    Private ReadOnly PrilohyViditelnost As Boolean = True

    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Uow As New Data.UnitOfWorkEcosunPam(Me.AplikaciaData)
        Dim CollSource As Fw.Data.XPServerCollectionSourceSun
        CollSource = New Fw.Data.XPServerCollectionSourceSun(Uow, GetType(Data.tSocPoistovna))
        ' The attachment panel below is bound to this parent panel, so the parent must be
        ' initialized first.
        Me.UPanelGridSocPoistovna.InitAsParent(CollSource, GetType(EditSocPoistovna), Me.AplikaciaWin, False, False)
        Me.UPanelGridSocPoistovna.VymazDisabled = True


        If Me.PrilohyViditelnost Then
            Me.UPanelGridFilePrilohy.InitAsChildPanel(Me.UPanelGridSocPoistovna, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
            ZotriedPrilohy()
        Else
            ' The attachment panel is never initialized in this branch, and its tab, layout item
            ' and splitter are hidden.
            Me.LayNewPouzit = False
            Me.BXtraTabControl1.Visible = False
            Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.SplitterItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Nastavi prvy riadok kedze vtedy este nieje vytvoreny ani pohlad
    ''' </summary>
    Private Sub GridSocPoistovna_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.PrilohyViditelnost Then
            ZotriedPrilohy()
            ' Because sorting is descending by DatumPridania, moving to the first row selects the
            ' newest attachment.
            Me.UPanelGridFilePrilohy.GridView.MoveFirst()
        End If
    End Sub

    Private Sub ZotriedPrilohy()
        ' Sorting is skipped while the child panel has no data source, since the cast below needs
        ' one.
        If Not Me.UPanelGridFilePrilohy.DataSource Is Nothing Then
            Me.UPanelGridFilePrilohy.GridView.SortInfo.ClearSorting()
            Dim oSortFields As New DevExpress.Xpo.SortingCollection
            oSortFields.Add(New SortProperty(String.Format("{0}", "DatumPridania"), DevExpress.Xpo.DB.SortingDirection.Descending))
            CType(Me.UPanelGridFilePrilohy.DataSource, Fw.Data.XPCollectionSun).Sorting = oSortFields
        End If
    End Sub

    ''' <summary>
    ''' Activated fires every time the form becomes active again, so the sorting is reapplied each
    ''' time.
    ''' </summary>
    Private Sub GridSocPoistovna_GotFocus(sender As Object, e As EventArgs) Handles Me.Activated
        If Me.PrilohyViditelnost Then
            ZotriedPrilohy()
        End If
    End Sub
End Class
End Namespace

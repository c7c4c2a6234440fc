' Shows call records (tHovor) in a grid panel, in one of two modes picked at construction. The
' third constructor stores a criteria and a flag and hides the note area. The Load handler, which
' runs after construction, then builds a server-mode source over a new unit of work and
' initializes the panel. With the flag set, the criteria becomes a fixed filter, both bars are
' hidden and the form shrinks to 600 by 300. Otherwise the main bar shows without its new, edit
' and copy buttons.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms

Public Class GridHovory

    Private XpHovory As Object
    ''' <summary>
    ''' Applied only when ibaZmeskaneHovory is True. The other constructors leave it Nothing and the
    ''' flag False, so Load takes the full-toolbar branch for them.
    ''' </summary>
    Private CriteriaZmeskaneHovory As CriteriaOperator = Nothing
    Private ibaZmeskaneHovory As Boolean = False


    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Reads RezimFormu from the parameters object, so lGridFormParametre must not be Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' Both fields are set here, before Load reads them.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lCriteriaZmeskaneHovory As CriteriaOperator, ByVal ibaZmeskane As Boolean)
        Me.New(lAplikaciaWin)
        CriteriaZmeskaneHovory = lCriteriaZmeskaneHovory
        ibaZmeskaneHovory = ibaZmeskane

        NastavPoznamku(False)
    End Sub

    ''' <summary>
    ''' The splitter, layout item and memo editor are switched together, so the note editor and its
    ''' splitter appear or vanish as one.
    ''' </summary>
    Private Sub NastavPoznamku(ByVal zobraz As Boolean)
        If zobraz Then
            Me.SplitterItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LayoutControlItemPoznamka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BMemoEditPoznamka.Visible = True
        Else
            Me.SplitterItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItemPoznamka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BMemoEditPoznamka.Visible = False
        End If

    End Sub


    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim Uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim xpsHovory As XPServerCollectionSourceSun = Nothing

        xpsHovory = New XPServerCollectionSourceSun(Uow, GetType(tHovor))

        If ibaZmeskaneHovory Then
            ' Assigned before InitAsParent, so the panel receives a source that is already
            ' restricted to these rows.
            xpsHovory.FixedFilterCriteria = CriteriaZmeskaneHovory
            UPanelGridHovory.InitAsParent(xpsHovory, Nothing, Me.AplikaciaWin, False, False)
            UPanelGridHovory.BarHlavny.Visible = False
            UPanelGridHovory.BarHovory.Visible = False
            UPanelGridHovory.UplatnitCriteria = False
            Me.Height = 300
            Me.Width = 600
        Else
            UPanelGridHovory.InitAsParent(xpsHovory, Nothing, Me.AplikaciaWin, False, False)
            UPanelGridHovory.BarHlavny.Visible = True
            UPanelGridHovory.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            UPanelGridHovory.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            UPanelGridHovory.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            UPanelGridHovory.BarHovory.Visible = True
            UPanelGridHovory.UplatnitCriteria = True
        End If
    End Sub
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        ' Both checks let disposal pass when the panel or its view no longer exists.
        If Not IsNothing(UPanelGridHovory) AndAlso Not IsNothing(UPanelGridHovory.GridView) Then
            RemoveHandler UPanelGridHovory.GridView.FocusedRowChanged, AddressOf frChanged
        End If
    End Sub

    Private Sub frChanged(sender As Object, e As FocusedRowChangedEventArgs)
        If UPanelGridHovory.GridView.GetRow(e.PrevFocusedRowHandle) IsNot Nothing Then

        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

    End Sub

    Private Sub BTimerRefresh_Tick(sender As Object, e As EventArgs) Handles BTimerRefresh.Tick
    End Sub
End Class

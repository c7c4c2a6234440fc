Imports ObneDor.Fw.Win.bUtils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
Public Class GridDDS
    ''' <summary>
    ''' Being ReadOnly, only a constructor can set this, so the two shorter constructors keep True
    ''' and show attachments.
    ''' </summary>
    Private ReadOnly PrilohyViditelnost As Boolean = True

    'zdedenie '
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        ' lGridFormParametre must not be Nothing, because its RezimFormu is read here.
        Me.RezimFormu = Me.GridFormParam.RezimFormu

    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre, ByVal prilohyViditelnost As Boolean)
        Me.New(lAplikaciaWin, lGridFormParametre)
        Me.PrilohyViditelnost = prilohyViditelnost
    End Sub

    Private Sub GridDDS_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim oUnitOfWork As New Data.UnitOfWorkEcosunPam(Me.AplikaciaData)
        Dim oXPServerCollectionSource = New XPServerCollectionSourceSun(oUnitOfWork, GetType(Data.tDDS))

        Me.UPanelGridDDS1.InitAsParent(oXPServerCollectionSource, GetType(EditDDS), Me.AplikaciaWin, False, False)

        'spolocny flag pre prilohove panely '
        If PrilohyViditelnost Then
            'initialize prilohy '
            UPanelGridFile1.InitAsChildPanel(Me.UPanelGridDDS1, Data.tDDS.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
            'priloha sortnut - primarne sa daju najnovsie prilohy'
            ZotriedPrilohy()
        Else
            LayNewPouzit = False
            Me.BXtraTabControl1.Visible = False
            ' Never takes the item out of the layout, so the list gets the freed height.
            Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.SplitterItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    Private Sub GridDDS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If PrilohyViditelnost Then
            'priloha sortnut - primarne sa daju najnovsie prilohy'
            ZotriedPrilohy()

            'poistime, aby na pruvom riadku prilohy bol prvy riadok prilohy (nemusel byt kvoli zotriedeniu)'
            'prilohy nemusia mat aktualny riadok nastaveny na prvy, pritom pre tlac poziadaviek aktualna priloha je vzdy na prvom riadku '
            Me.UPanelGridFile1.GridView.MoveFirst()
        End If

    End Sub

    Private Sub ZotriedPrilohy()

        'priloha sortnut - primarne sa daju najnovsie prilohy'
        Me.UPanelGridFile1.GridView.SortInfo.ClearSorting()

        ' A new collection replaces any earlier sort, so date added descending is the only order.
        Dim oNewColl As SortingCollection = New SortingCollection()
        oNewColl.Add(New SortProperty(String.Format("{0}", "DatumPridania"), DevExpress.Xpo.DB.SortingDirection.Descending))
        ' Call only after InitAsChildPanel. Before that, DataSource is Nothing and setting Sorting
        ' fails, and a source of another type makes the cast throw.
        CType(Me.UPanelGridFile1.DataSource, XPCollectionSun).Sorting = oNewColl

    End Sub

End Class
End Namespace

' Displays tSOLLATRA records in a parent grid, loaded through a server-side collection source on a
' new unit of work, with EditSOLLATRA as their edit form. A child grid lists the attachments of
' the selected record through its Prilohy property. Attachments are sorted newest first on Load
' and again on Shown, when the first row is selected.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Namespace EcoSun.Win.Pam
Public Class GridSOLLATRA

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Chains to the basic constructor, then stores the parameters before reading the form mode
    ''' from them.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre

        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridSOLLATRA_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim lUow As New UnitOfWorkEcosunPam(AplikaciaData)

        Dim lColSource As New XPServerCollectionSourceSun(lUow, GetType(tSOLLATRA))
        UPanelGridSOLLATRA1.InitAsParent(lColSource, GetType(EditSOLLATRA), AplikaciaWin, False, False)

        ' Runs after InitAsParent because this panel is bound to UPanelGridSOLLATRA1 through its
        ' Prilohy property.
        UPanelGridFile1.InitAsChildPanel(UPanelGridSOLLATRA1, tSOLLATRA.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)
        ZotriedPrilohy()
    End Sub
    Private Sub GridDDS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ZotriedPrilohy()
        ' Because the sort is descending by DatumPridania, the first row is the most recently
        ' added attachment.
        UPanelGridFile1.GridView.MoveFirst()
    End Sub
    ''' <summary>
    ''' Clears the view's own sort and sorts the underlying collection instead; DataSource must be
    ''' an XPCollectionSun, or the cast throws.
    ''' </summary>
    Private Sub ZotriedPrilohy()
        UPanelGridFile1.GridView.SortInfo.ClearSorting()


        Dim lSorting As New DevExpress.Xpo.SortingCollection()
        lSorting.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}", "DatumPridania"), DevExpress.Xpo.DB.SortingDirection.Descending))

        CType(UPanelGridFile1.DataSource, XPCollectionSun).Sorting = lSorting
    End Sub
End Class
End Namespace

' Lists tCisDefiniciaSkolenia records in a grid panel fed by a server-mode collection that is
' restricted by the caller's criteria, with two child panels linked to the grid.
Imports DevExpress.Data.Filtering
Imports DevExpress.Office.Utils
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace SelneRix.Win.Vtz
Public Class GridCisDefiniciaSkolenia
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' This overload chains to the first so InitializeComponent runs before GridFormParam is set;
    ''' Load reads GridFormParam.Criteria, so GridFormParam must be set before the form loads.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        Me.New(lAplikaciaWin)

        ' Add any initialization after the InitializeComponent() call.
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridCisDefiniciaSkolenia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        Dim lUnitOfWorkSelnerix As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(AplikaciaData)
        Dim lXPServerCollectionSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(lUnitOfWorkSelnerix, GetType(tCisDefiniciaSkolenia))

        ' Rows outside the caller's criteria are excluded from this collection.
        lXPServerCollectionSource.FixedFilterCriteria = GridFormParam.Criteria

        ' The grid becomes the parent panel and gets EditCisDefiniciaSkolenia as its edit form
        ' type.
        UPanelGridCisDefiniciaSkolenia.InitAsParent(lXPServerCollectionSource, GetType(EditCisDefiniciaSkolenia), AplikaciaWin, False, False)
        ' Each child panel is attached to the parent panel through the property name of a
        ' tCisDefiniciaSkolenia collection.
        UPanelDruhSkolenia.InitAsChildPanel(UPanelGridCisDefiniciaSkolenia, tCisDefiniciaSkolenia.Fields.DruhySkoleni.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelSkupinaSkoleni.InitAsChildPanel(UPanelGridCisDefiniciaSkolenia, tCisDefiniciaSkolenia.Fields.Skupiny.PropertyName, Nothing, AplikaciaWin, False, False)

    End Sub

End Class

End Namespace

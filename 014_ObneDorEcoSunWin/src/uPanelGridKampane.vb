' Turns the inherited project grid into a master-detail tree. PoInit sets JeTreeView before the
' base initialisation runs and then calls InitTreeView. InitTreeView registers a detail level
' named PodPripady whose view is built from the main view.
Imports DevExpress.XtraGrid.Views.Grid
Public Class uPanelGridKampane
    Inherits uPanelGridProjekt

    Sub New()
        MyBase.New()

        'Táto funkcia je vyžadovaná dizajnérom Windows Form.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

    Private WithEvents gridViewPodpripady As ObneDor.Fw.Win.bGridView

    Public Overrides Sub PoInit()
        JeTreeView = True

        MyBase.PoInit()

        InitTreeView()
    End Sub

    Public Overloads Overrides Sub InitTreeView()
        gridViewPodpripady = New ObneDor.Fw.Win.bGridView(Me.GridControl)
        ' Assign copies the main view's settings, and with True also its event handlers, so detail
        ' rows look and behave like the master rows.
        gridViewPodpripady.Assign(Me.GridControl.MainView, True)
        gridViewPodpripady.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        gridViewPodpripady.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.ReloadCollectionWithoutEvents

        Dim x = GridControl.LevelTree.Nodes.Add("PodPripady", gridViewPodpripady)
    End Sub

End Class

' Shows users in a master grid with child grids for each user's mobile devices and, when user
' permissions are applied, for user, group and agenda permissions. The constructors create the
' unit of work, and on load outside design mode the form builds the user collection over it, binds
' the master panel, attaches child panels by member name and hides group-access columns. On
' closing it reloads the current user's permissions.
Imports DevExpress.Utils.MVVM
Imports DevExpress.XtraBars.Docking2010.Customization

Public Class GridUzivatel
    Inherits ObneDor.Fw.Win.bXtraForm

    Protected lUow As Data.UnitOfWorkSun
    Protected UzivatelCol As Data.XPServerCollectionSourceSun
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' The unit-of-work type comes from shared app data and is created by reflection with the
        ' app data as its constructor argument. Only this constructor and the one chaining to it
        ' set lUow.
        lUow = Activator.CreateInstance(AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, AplikaciaWin.AplikaciaData)
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Chains to the constructor above so the unit of work exists before the form mode is copied
    ''' from the grid parameters.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub


    Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        InitializeComponent()
    End Sub
    Private Sub GridUzivatel_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'pouzivatel moze zmenit pravo vlastnik, ktore udeluje spravu opravneni, a potom bu fungovat inak ako by mal
        AplikaciaWin.MainForm.AplikaciaData.NacitajOpravnenieAktualnehoUzivatela(True)
    End Sub

    ''' <summary>
    ''' Must assign UzivatelCol before InitAsParent reads it at load. Derived forms can override it
    ''' to supply a different collection.
    ''' </summary>
    Protected Overridable Sub NastavCollection()
        UzivatelCol = New Data.XPServerCollectionSourceSun(lUow, GetType(Data.tUzivatel))
    End Sub
    Private Sub GridUzivatel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Base.Systemove.IsDesignMode Then
            ' These flags are set even when the permission panels are never initialized.
            UPanelGridOpravneniaSkupiny.JeVUzivateloch = True
            UpanelGridOpravneniaAgendaSkupina.JeVUzivateloch = True
            NastavCollection()
            uPanelGridUzivatelia.InitAsParent(UzivatelCol, GetType(EditUzivatel), AplikaciaWin, False, False)
            ' Child rows come from the selected user's "MobilneZariadenia" member. New records are
            ' blocked both by double-click and by the New action.
            UPanelGrid1MobilneZariadenia.InitAsChildPanel(uPanelGridUzivatelia, "MobilneZariadenia", GetType(EditMobilneZariadenie), AplikaciaWin, False, False)
            UPanelGrid1MobilneZariadenia.NechcemNovyDvojklik = True
            UPanelGrid1MobilneZariadenia.NovyDisabled = True
            ' Without applied permissions, the whole permissions tab group and the owner button
            ' are hidden.
            If AplikaciaData.ApplyUserPremissions Then
                UPanelGridOpravnenia.InitAsChildPanel(uPanelGridUzivatelia, "Opravnenia", Nothing, AplikaciaWin, False, False)
                UPanelGridOpravneniaSkupiny.JeSkupina = True
                UPanelGridOpravneniaSkupiny.InitAsChildPanel(uPanelGridUzivatelia, "OpravneniaSkupiny", Nothing, AplikaciaWin, False, False)

                UpanelGridOpravneniaAgendaUzivatel.InitAsChildPanel(uPanelGridUzivatelia, "OpravneniaAgenda", Nothing, AplikaciaWin, False, False)
                UpanelGridOpravneniaAgendaSkupina.JeSkupina = True
                UpanelGridOpravneniaAgendaSkupina.NesmiemEditovat = True

                UpanelGridOpravneniaAgendaSkupina.InitAsChildPanel(uPanelGridUzivatelia, "OpravneniaAgendaSkupiny", Nothing, AplikaciaWin, False, False)

                uPanelGridUzivatelia.BarButtonItemVlastnik.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                TabbedControlGroupOpravneniaPouz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                uPanelGridUzivatelia.BarButtonItemVlastnik.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            End If
            ' These run even when the permission panels were not initialized; a missing column is
            ' simply skipped.
            odtsranStlpec(UPanelGridOpravneniaSkupiny.GridView, "SkupinovyPristup")
            odtsranStlpec(UpanelGridOpravneniaAgendaSkupina.GridView, "SkupinovyPristup.Zmena")
            odtsranStlpec(UpanelGridOpravneniaAgendaSkupina.GridView, "SkupinovyPristup.Citanie")
            odtsranStlpec(UpanelGridOpravneniaAgendaSkupina.GridView, "SkupinovyPristup.Novy")
            odtsranStlpec(UpanelGridOpravneniaAgendaSkupina.GridView, "SkupinovyPristup.Vymaz")
        End If
    End Sub
    ''' <summary>
    ''' Hides the column rather than removing it, and does nothing when no column has that field
    ''' name.
    ''' </summary>
    Public Shared Sub odtsranStlpec(lGridView As DevExpress.XtraGrid.Views.Grid.GridView, lNazovSTlpca As String)
        Dim lColumn As DevExpress.XtraGrid.Columns.GridColumn = lGridView.Columns.ColumnByFieldName(lNazovSTlpca)
        If lColumn IsNot Nothing Then
            lColumn.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Handles the layout-upgrade event by passing it unchanged to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class

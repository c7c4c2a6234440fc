Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.Data.Filtering

Namespace SelneRix.Win.Pam
''' <summary>
''' EditHodnotenieZamestnancov
''' </summary>
Public Class EditHodnotenieZamestnancov
    Inherits _frmEditDetail

#Region "Konštruktor"
    ''' <summary>
    ''' Ak by bol volaný konštruktor bez parametrov - systém by sa mohol pokaziť. Preto by sa nemal používať.
    ''' </summary>
    Public Sub New()

        'Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        'Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
    End Sub


    ''' <summary>
    ''' Konštruktor s jedným parametrom: EditControlDetailParameters
    ''' </summary>
    ''' <param name="EDP">ED Parametre. Musí obdržať v parametri Data objektového typu, ktorý zobrazuje. </param>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        'Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Binding and grid setup need the edited object, so they run only at runtime, not in the
        ' designer.
        If (Not ObneDor.Fw.Base.Systemove.IsDesignMode) Then
            ' Bind controls to data properties
            InitProperties() ' Inicializuj všetky parametre. Musí sa volať všade.
        End If
    End Sub

    ''' <summary>
    ''' The property names bound here must match those on the edited data object, or the binding
    ''' fails.
    ''' </summary>
    Private Sub InitProperties()
        ' Bind controls to data properties
        BindXpoTextEdit(BDateEditPlatiOD, "PlatiOd")
        BindXpoTextEdit(BDateEditPlatiDO, "PlatiDo")
        BindXpoTextEdit(BTextEditPoznamka, "Poznamka")
        BindXpoTextEdit(BCalcEditPraxRoky, "PraxRoky")

        ' The factor rows are filled in by this form, so the grid's own add, copy, delete,
        ' refresh, print, filter and find buttons are hidden.
        UPanelGridHodnotenieFaktory1.BarButtonItemCopy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHodnotenieFaktory1.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHodnotenieFaktory1.BarButtonItemRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHodnotenieFaktory1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHodnotenieFaktory1.BarCheckItemFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHodnotenieFaktory1.BarButtonItemFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHodnotenieFaktory1.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' Predavame do Grid na zadanie Faktorov
        UPanelGridHodnotenieFaktory1.InitAsChildEdit(EditObject, "Faktory", GetType(EditPamHodnotenieFaktor), AplikaciaWin, True, Nothing, True)
    End Sub

#End Region

    Private Sub EditCisPracPodmienky_Load(sender As Object, e As EventArgs) Handles Me.Load

        If EditObject.NovyZaznam = True Then
            ' Only a new record gets a fresh identifier, and it is set before the standard factors
            ' are filled in.
            CType(EditObject, tPamHodnotenie).Oid = Guid.NewGuid
            ObneDor.EcoSun.Data.tPamHodnotenieFaktory.NaplnFaktory(CType(EditUnitOfWork, UnitOfWorkSelneRix), CType(EditObject, tPamHodnotenie))
            ' The grid was set up in the constructor, before these factors existed, so it must be
            ' refreshed to show them.
            UPanelGridHodnotenieFaktory1.GridView.RefreshData()

            ' Nastavujeme fokus:
            ActiveControl = BDateEditPlatiOD
        End If 'novy zaznam - moze hodnoty naplnat a lookupy zobrazovat
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace

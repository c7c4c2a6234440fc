' Shows a selection form listing tDokladODPFV records that match the caller's criteria, with a
' read-only panel of the focused record's items beneath. The constructor stores the document and
' criteria, and Load builds a server-side data source on the document's unit of work. Load then
' sets up the master panel before the child panel that binds to it, and UpravPrvkyUpanelov trims
' the master toolbar down to the select button.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.CisZakHelper
Imports ObneDor.EcoSun.Win.Cis
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Tools
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridVyberObjednavokZalletec

    ''' <summary>
    ''' Reads through Doklad, so it is usable only after the constructor has stored a document.
    ''' </summary>
    Private ReadOnly Property Uow As UnitOfWorkEcoSun
        Get
            Return Doklad.Uow
        End Get

    End Property

    Private Criteria As CriteriaOperator
    Private Doklad As tDoklad

    Public Sub New(ByVal pAppWin As AplikaciaWin, ByVal pDoklad As tDoklad, ByVal pCriteria As CriteriaOperator)
        MyBase.New(pAppWin)
        ' Toto volanie je požadované Windows Form Designerom.
        InitializeComponent()

        ' Inicializujte všetky položky po volaní InitializeComponent().
        Doklad = pDoklad
        Criteria = pCriteria
        RezimFormu = eFormRezim.Vyber
    End Sub


    Private Sub GridVyberObjednavokZalletec_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer, where no document or criteria exist yet.
        If Systemove.IsDesignMode Then Return

        UPanelGridVE.BarButtonItemVyber1.Caption = "Vybrať"

        ' The grid loads only records matching Criteria, within the same unit of work as the
        ' parent document.
        Dim oDS1 As New XPServerCollectionSourceSun(Uow, GetType(tDokladODPFV), Criteria, False)


        UPanelGridVE.parentDoklad = Doklad
        UPanelGridVE.DC_Postfix = "SkuExpOD"
        ' The master panel must be initialized first, because the child panel below binds to it.
        UPanelGridVE.InitAsParent(oDS1, GetType(EditODPFV), AplikaciaWin, False, False)
        UpravPrvkyUpanelov()


        UPanelGridPolozky.DC_Postfix = "SkuExpOD_Pol"
        ' The item panel only shows rows and allows no editing.
        UPanelGridPolozky.ZakazEdit = True
        '17.09.2021

        UPanelGridPolozky.TpohPanelu = eTpoh.OD_PFV
        ' Lists the Polozky collection of the row focused in the master panel.
        UPanelGridPolozky.InitAsChildPanel(UPanelGridVE, "Polozky", GetType(EditPol), AplikaciaWin, False, False)
        UPanelGridPolozky.SchovajToolbar(False)
        UPanelGridPolozky.GridView.RowHeight = 50
    End Sub

    Private Sub UpravPrvkyUpanelov()
        ' Everything is turned off first, and only the items needed for picking a record are set
        ' up afterwards.
        UPanelGridVE.VypniVsetko()
        UPanelGridVE.GridView.RowHeight = 50
        UPanelGridVE.SkrytAZakazatEditTlacitka()
        UPanelGridVE.RokVisible = False
        UPanelGridVE.FaSkl = eFaSkl.SKL
        '' Prečo to neumí na začiatku


        UPanelGridVE.GridControl.Select()
        UPanelGridVE.BarButtonItemVyber1.LargeWidth = 80
        UPanelGridVE.BarHlavny.OptionsBar.MinHeight = 60
        UPanelGridVE.GridView.FocusedColumn = UPanelGridVE.GridView.GetVisibleColumn(0)
        UPanelGridVE.BarEditItemStav.Visibility = BarItemVisibility.Never
        UPanelGridVE.BarSubItemDalsie.Visibility = BarItemVisibility.Never
        UPanelGridVE.BarButtonItemMenu.Visibility = BarItemVisibility.Never
        UPanelGridVE.BarEditItemPohlad.Visibility = BarItemVisibility.Never
        UPanelGridVE.BarCheckItemFilter.Visibility = BarItemVisibility.Never
        UPanelGridVE.BarButtonItemRefresh.Visibility = BarItemVisibility.Never
        UPanelGridVE.BarSubItemFunkcieBase.Visibility = BarItemVisibility.Never

        ' Whole rows are selected, and the header has no select-all checkbox.
        UPanelGridVE.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
        UPanelGridVE.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect


    End Sub



End Class
End Namespace

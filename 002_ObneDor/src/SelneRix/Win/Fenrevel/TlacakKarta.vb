' Print dialog for card reports. It takes the panel holding the source grid and, on load, shows
' only the option controls that suit the report chosen in the print tree. Each je/Je property
' compares the tree item's ParentIndex with one report index. The Load handler branches on those
' properties to switch groups of layout items on. The focused-row properties read tKarta or
' tKomponentar objects from the grid panel of the print parameters.
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakKarta
    Inherits TlacakSelneRix



    ''' uvedene indexi su statique vo vzorovej DB - aplikacia ich vyuziva ako nahradny rozpoznavaci konstatnny pre funkcie v prehladoch



    'BRILETOR
    ''' <summary>
    ''' The four spirits report indexes sit apart from the 370–444 range used above, and must stay
    ''' distinct from all other index values.
    ''' </summary>



    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Used when printing from a tree item: the base constructor receives the parameters, the tree
    ''' item and the application, and the grid panel is then kept for row selection.
    ''' </summary>
    Public Sub New(lParamParSelneRix As TlacakParametreSelneRix, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinSelneRix As AplikaciaWinSelneRix)
        MyBase.New(lParamParSelneRix, lstruTlacakTree, lAplikaciaWinSelneRix)
        uPanelGrid = lParamParSelneRix.Panel

        ' Built from uPanelGrid, so the panel has to be assigned on the line above first.
        lObjektRadioVybery = New ObjektRadioVybery(uPanelGrid)

        InitializeComponent()
        ' Runs after the base constructor and InitializeComponent, and reads the application data
        ' through oAplikaciaWin.
        Uow = New UnitOfWorkSelneRix(oAplikaciaWin.AplikaciaData)
    End Sub

    ''' <summary>
    ''' Each flag below is true when the tree item's ParentIndex equals one report index, and the
    ''' Load handler turns options on from these flags.
    ''' </summary>
    Private ReadOnly Property JeTlacKarietZGriduKariet As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacKarietZGriduKariet
        End Get
    End Property

    Private ReadOnly Property JeTlacKarietZGriduKomponentara As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacKarietZGriduKomponentara
        End Get
    End Property

    Private ReadOnly Property JeTlacMesacnehoVykazuKSpotrebnejDani As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacMesacnehoVykazuKSpotrebnejDani
        End Get
    End Property

    Private ReadOnly Property JeTlacProvizii As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacProvizii
        End Get
    End Property

    Private ReadOnly Property jeTlacStavuZasobLiehuBRILETOR As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacStavuZasobLiehuBRILETOR
        End Get
    End Property

    Private ReadOnly Property jeTlacSkladovychPrehladovBRILETOR As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacSkladovychPrehladovBRILETOR
        End Get
    End Property

    Private ReadOnly Property jeTlacZaznamuOPrijmeAVydajiBRILETOR As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacZaznamuOPrijmeAVydajiBRILETOR
        End Get
    End Property

    Private ReadOnly Property jeTlacObratuStavovALitrovAlkoholu As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacObratyStavyALitreAlkoholu
        End Get
    End Property

    Private ReadOnly Property jeTlacKalkulacieJedal As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacKalkulacieJedal
        End Get
    End Property


    ''' <summary>
    ''' Vráti focused objekt. Pozor, je to object - treba nasledne pouzit DirectCast na tKarta alebo tKomponentar.
    ''' </summary>
    Private ReadOnly Property DajFocusedRow As Object
        Get
            ' The cast follows the report source: component grid rows are cast to tKomponentar and
            ' every other case to tKarta. A row of the other type makes DirectCast throw, while a
            ' Nothing row passes through as Nothing.
            If JeTlacKarietZGriduKomponentara = True Then
                Return DirectCast(oTlacakParametreSelneRix.Panel.GridView.GetRow(oTlacakParametreSelneRix.Panel.GridView.FocusedRowHandle), tKomponentar)
            Else
                Return DirectCast(oTlacakParametreSelneRix.Panel.GridView.GetRow(oTlacakParametreSelneRix.Panel.GridView.FocusedRowHandle), tKarta)
            End If
        End Get
    End Property

    Private ReadOnly Property DajFocusedOrSelectedRows As List(Of tKarta)
        Get
            ' Every handle from GetSelectedOrFocusedRows is turned into a tKarta in a new list, so
            ' every such row must be a tKarta or DirectCast throws.
            Return uPanelGrid.GetSelectedOrFocusedRows().Select(Function(row) DirectCast(uPanelGrid.GridView.GetRow(row), tKarta)).ToList()
        End Get
    End Property


    Private Property jeVyberZGriduVlastny As Boolean = False
    Private Sub TlacakKarta_Load(sender As Object, e As EventArgs) Handles Me.Load


        Dim aLayoutControlItems() As bLayoutControlItem
        ' These items start hidden, so each branch below only has to switch on what its report
        ' needs.
        aLayoutControlItems = {BLayoutControlItemVyberZGridu, LayoutControlItemLookupObdobie, BLayoutControlItemRok, BLayoutControlItemTypPreVykazSpotrebnejDane, BLayoutControlSklady, layPouzitOdDoDatumy, layDatumOd, layDatumDo, layTypPohybu, layRadioGroupZaznamOPrijmeAVydaji, layTlacitCeny, layTlacitStraty, layNetlacitKartySNulovymStavom, layTypyVE, layTypyVI, layTypyPE, layTypyPI, layDphMimoEu, layDphEU, layTovSkupiny}
        aLayoutControlItems.SetVisibility(False, False)

        If JeTlacKarietZGriduKariet Then
            ZapniViditelnostMoznostiVyberuZGridu()
        End If

        If JeTlacMesacnehoVykazuKSpotrebnejDani Then
            ZapniViditelnostVyberuMesiacovObdobie()

            ' a toto skusim namiesto vščn viditelnosti objektov v Load event-e a vypnutie vybery rok a rozbaľovací zoznam  
            ExtensionsControl.SetVisibility({BLayoutControlItemRok, BLayoutControlItemTypPreVykazSpotrebnejDane, layDphMimoEu, layDphEU}, True, True)

            ' The year and the two VAT fields are set to an integer format.
            For Each lCalcEdit In {BCalcEditRok, BCalcEditDphMimoEu, BCalcEditDphEu}
                lCalcEdit.SetFormatInteger()
            Next

            ' The report-type combo is filled from the eTypPreVykazSD enum values.
            SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTypPreVykazSpotrebnejDane, GetType(eTypPreVykazSD), "TypPreVykazSD", Nothing, False)

        End If

        ' Example: if ParentIndex equals indexTlacProvizii, only the own grid selection and the
        ' month/period controls are shown here. The other hidden items stay hidden unless another
        ' branch also matches.
        If JeTlacProvizii Then
            ZapniViditelnostMoznostiVyberuZGriduVlastne()
            ZapniViditelnostVyberuMesiacovObdobie()
        End If

        ' Spirit stock status adds warehouse selection and the option to skip cards with a zero
        ' stock to the period controls.
        If jeTlacStavuZasobLiehuBRILETOR Then
            ZapniViditelnostMoznostiVyberuZGriduVlastne()
            ZapniViditelnostVyberuMesiacovObdobie()
            ZapniViditelnostVyberuSkladov()
            ZapniViditelnostNetlacitKartySNulovymStavom()


        End If


        ' Stock overviews add date-from/to and movement type to the options of the stock-status
        ' report.
        If jeTlacSkladovychPrehladovBRILETOR Then
            ZapniViditelnostMoznostiVyberuZGriduVlastne()
            ZapniViditelnostVyberuMesiacovObdobie()
            ZapniViditelnostDatumyOdDo()
            ZapniViditelnostVyberuSkladov()
            ZapniViditelnostTypPohybov()
            ZapniViditelnostNetlacitKartySNulovymStavom()
        End If

        ' The receipt/issue record shows no grid selection, and its radio group is filled from
        ' eTypZaznamuOPrijmeAVydaji.
        If jeTlacZaznamuOPrijmeAVydajiBRILETOR Then
            ZapniViditelnostVyberuMesiacovObdobie()
            ZapniViditelnostDatumyOdDo()
            ZapniViditelnostVyberuSkladov()
            ZapniViditelnostRadioGroup(GetType(eTypZaznamuOPrijmeAVydaji))
            ZapniViditelnostNetlacitKartySNulovymStavom()
        End If

        ' The turnover and alcohol-litres report adds four type filters and product groups to the
        ' period and warehouse controls.
        If jeTlacObratuStavovALitrovAlkoholu Then
            ZapniViditelnostMoznostiVyberuZGriduVlastne()
            ZapniViditelnostVyberuMesiacovObdobie()
            ZapniViditelnostVyberuSkladov()
            ZapniViditelnostTypyVE()
            ZapniViditelnostTypyVI()
            ZapniViditelnostTypyPE()
            ZapniViditelnostTypyPI()
            ZapniViditelnostTovSkupin()

        End If

        ' Meal costing shows no period controls, only grid selection and the price and loss print
        ' options.
        If jeTlacKalkulacieJedal Then
            ZapniViditelnostMoznostiVyberuZGriduVlastne()
            ZapniViditelnostTlacitCeny()
            ZapniViditelnostTlacitStraty()
        End If

    End Sub


End Class
End Namespace

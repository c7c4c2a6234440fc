' Builds a month-by-month summary of sales or purchase documents (tDokladFS) for one document
' direction over a chosen date range, and shows it in a grid. The constructor creates the unit of
' work and fills the filter editors; initAsData binds the grid and runs the first calculation.
' Changing any filter only enables the recalculate button, and the button's click runs the
' calculation again. Changing the period lookup also swaps the unit of work for the chosen year
' and can reset the date range. Each calculation filters the documents, sums them per month, and
' writes twelve rows with each month's share and a running total.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelDokladyPrehladOdbytuZaObd
    Inherits uPanelEmpty

#Region " Konštanty "
    ''' <summary>
    ''' Column names of the result table, which are also the grid field names; SetValuesFormat uses
    ''' the month column as the only one left without amount formatting.
    ''' </summary>
    Friend Const COLUMN_1_NAME As String = "Mesiac"
    Friend Const COLUMN_2_NAME As String = "Zaklad"
    Friend Const COLUMN_3_NAME As String = "ZnizenaSadzba"
    Friend Const COLUMN_4_NAME As String = "ZakladSadzbaDph"
    Friend Const COLUMN_5_NAME As String = "Spolu"
    Friend Const COLUMN_6_NAME As String = "Podiel"
    Friend Const COLUMN_7_NAME As String = "ZakladKumulativne"

    Private _dataTableHelper As DataTableHelper = New DataTableHelper()
    Private _dataTable As DataTable = Nothing

    Private Uow As UnitOfWorkEcoSun
    Private Appwin As AplikaciaWin
    Private oTpoh As eTpoh

    ''' <summary>
    ''' Defines the seven columns only on first access, so later reads return the same helper table
    ''' with rows that NastavHlavickoveUdaje refilled.
    ''' </summary>
    Private ReadOnly Property TableStavy() As DataTable
        Get
            If _dataTableHelper.Columns.Count = 0 Then
                _dataTableHelper.AddColumn(COLUMN_1_NAME, eDataType.STRING)
                _dataTableHelper.AddColumn(COLUMN_2_NAME, eDataType.AMOUNT)
                _dataTableHelper.AddColumn(COLUMN_3_NAME, eDataType.AMOUNT)
                _dataTableHelper.AddColumn(COLUMN_4_NAME, eDataType.AMOUNT)
                _dataTableHelper.AddColumn(COLUMN_5_NAME, eDataType.AMOUNT)
                _dataTableHelper.AddColumn(COLUMN_6_NAME, eDataType.AMOUNT)
                _dataTableHelper.AddColumn(COLUMN_7_NAME, eDataType.AMOUNT)
            End If
            Return _dataTableHelper.DataSource
        End Get
    End Property
#End Region ' Konštanty

#Region " Konštruktory "

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAppwin As AplikaciaWin,
                   ByVal lTpoh As eTpoh,
                   ByVal lparentform As bXtraForm,
                   ByVal lnadpis As String)
        ' The unit of work and editor binding are skipped in design mode, so the designer can
        ' build the panel without application data.
        MyBase.New(lparentform)
        InitializeComponent()

        Nadpis = lnadpis
        RozlisovaciNazovpreHodnoty = lTpoh.ToString
        Me.oTpoh = lTpoh

        Appwin = lAppwin
        If Not Systemove.IsDesignMode Then
            Uow = New UnitOfWorkEcoSun(lAppwin.AplikaciaData)
            PoInite()
        End If

    End Sub
#End Region

#Region " Init "

    Private Sub uPanelKartaPrehladPohyby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            ' PoInite sets editor values in the constructor, and those changes fire the handler
            ' that enables this button, so it is switched off again once the panel loads.
            BSimpleButtonPrepocet.Enabled = False
        End If
    End Sub

    Public Overrides Sub SetValuesFormat(lFormatMnozstva As String, lFormatPredajCeny As String, lFormatNakupCeny As String)
        MyBase.SetValuesFormat(lFormatMnozstva, lFormatPredajCeny, lFormatNakupCeny)

        ' Every column except the month column gets the sale-price format, including the
        ' percentage share and the cumulative column.
        For Each xColumn As GridColumn In GridView1.Columns
            If Not xColumn.FieldName.Equals(COLUMN_1_NAME) Then
                xColumn.DisplayFormat.FormatType = FormatType.Custom
                xColumn.DisplayFormat.FormatString = lFormatPredajCeny
            End If
        Next

    End Sub

    Private Sub PoInite()

        SpolFun.BindXpoLookupView(BLookUpEditHS, "Cislo", DataSpolFun.GetView(Of tHS)(Uow, Nothing, Nothing), "", New String() {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(BLookUpEditMena, "KodMeny", DataSpolFun.GetView(Of tMena)(Uow, Nothing, Nothing), "", New String() {"KodMeny", "Nazov"}, Nothing, 0, -1, "EditValueObject")

        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTypVyberu, GetType(eRozsahPrehlZaObd), "", Nothing, False)
        ' Starts with no document-type filter, and sets the date range to the application year's
        ' start and end.
        BImageComboBoxEditTypVyberu.EditValue = eRozsahPrehlZaObd.VsetkyDoklady

        SpolFun.NastavRoky(_dataTable, BLookUpEditObdobie, Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok)
        BDateEditOd.EditValue = Uow.AplikaciaData.ROT.AppRok.RokuZaciatok
        BDateEditDo.EditValue = Uow.AplikaciaData.ROT.AppRok.RokuKoniec

    End Sub

    Private Sub GridView1_CustomSummaryCalculate(sender As Object, e As CustomSummaryEventArgs) Handles GridView1.CustomSummaryCalculate
        ' The total is overwritten on each non-null value, so the summary shows the last value
        ' passed in rather than a sum; for a running-total column that is the final cumulative
        ' amount.
        If e.FieldValue IsNot Nothing Then
            e.TotalValue = e.FieldValue
        End If
    End Sub

#End Region ' Init

#Region " Nastavenie Hodnôt "

    Public Sub initAsData()

        ' NastavHlavickoveUdaje does nothing until this flag is set, so filter changes made before
        ' this call compute nothing.
        loaded = True

        GridControl1.ForceInitialize()
        GridControl1.DataSource = TableStavy
        NastavHlavickoveUdaje()
    End Sub
 
    Private Sub NastavHlavickoveUdaje()

        If Not loaded Then
            Exit Sub
        End If

        ' Unbinds the grid while the shared table is emptied and refilled, then rebinds it at the
        ' end.
        GridControl1.DataSource = Nothing

        ' Kontrola táže alebo nákupy
        Dim DokladyFAinyview As IQueryable(Of tDokladFS)
        Dim dokladyFA = New XPQuery(Of tDokladFS)(Uow)
        ' Keeps only documents of this panel's direction, compared as the enum's integer value.
        DokladyFAinyview = (From qDoklady As tDokladFS In dokladyFA Where qDoklady.Tpoh = CInt(Me.oTpoh))

        ' Kontrola obdobia od, do
        Dim ObdobieOD As Date = CDate(BDateEditOd.EditValue)
        Dim ObdobieDo As Date = CDate(BDateEditDo.EditValue)
        ' The upper bound is the day after the end date, exclusive, so documents timed at any hour
        ' of the end date are still included.
        DokladyFAinyview = (From doklad As tDokladFS In DokladyFAinyview Where doklad.Datum >= ObdobieOD.Date And doklad.Datum < ObdobieDo.Date.AddDays(1))

        ' Kontrola HS
        If DataSpolFun.MaHodnotu(BLookUpEditHS.EditValue) Then
            DokladyFAinyview = (From doklad As tDokladFS In DokladyFAinyview Where doklad.HS.Oid = BLookUpEditHS.EditValue)
        End If

        Select Case CType(BImageComboBoxEditTypVyberu.EditValue, eRozsahPrehlZaObd)
            ' All documents: no extra filter.
            Case eRozsahPrehlZaObd.VsetkyDoklady

            Case eRozsahPrehlZaObd.DanoveDokladyFA
                DokladyFAinyview = (From doklad As tDokladFS In DokladyFAinyview Where doklad.FA = True)

            Case eRozsahPrehlZaObd.DodacieListyDL
                DokladyFAinyview = (From doklad As tDokladFS In DokladyFAinyview Where doklad.DL = True)

            Case eRozsahPrehlZaObd.VsetkyZahranicne
                DokladyFAinyview = (From doklad As tDokladFS In DokladyFAinyview Where doklad.CudziaMena = True) 'osetrit len zahraničné faktúry

            Case eRozsahPrehlZaObd.DanoveZahranicne
                DokladyFAinyview = (From doklad As tDokladFS In DokladyFAinyview Where doklad.CudziaMena = True And doklad.FA = True) 'osetrit len zahraničné faktúry

            Case eRozsahPrehlZaObd.ZahranicneDodListy
                DokladyFAinyview = (From doklad As tDokladFS In DokladyFAinyview Where doklad.CudziaMena = True And doklad.DL = True) 'osetrit len zahraničné faktúry

        End Select
        ' A domestic-currency selection adds no filter; any other currency keeps only
        ' foreign-currency documents in that currency. Guid.Parse throws if the edit value text is
        ' not a GUID.
        If DataSpolFun.MaHodnotu(BLookUpEditMena.EditValue) Then
            Dim lMena = Guid.Parse(BLookUpEditMena.EditValue.ToString())
            If Not lMena = Uow.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena.Oid Then
                DokladyFAinyview = (From doklad As tDokladFS In DokladyFAinyview Where doklad.CudziaMena = True And doklad.Mena.Oid = lMena)
            End If
        End If

        ' #######################################################################################################################
        ' zaciatok databinding tu
        _dataTableHelper.RemoveAllRows()

        ' All rows in a group share the same ObdobieMesiac, so its Average is simply that month
        ' number.
        Dim DokladyFAXX = (From doklady As tDokladFS In DokladyFAinyview.OrderBy(Function(doklady) doklady.ObdobieMesiac)
                           Group By ObdobieMesiac = doklady.ObdobieMesiac
                           Into obdobie = Average(doklady.ObdobieMesiac),
                           sumCelkom = Sum(doklady.Celkom),
                           sumDphZnizena = Sum(doklady.DphZnizena),
                           sumDphZakladna = Sum(doklady.DphZakladna),
                           sumZaklad = Sum(doklady.Zaklad)
                           Select obdobie, sumCelkom, sumDphZnizena, sumDphZakladna, sumZaklad)

        Dim sumaKumulativne As Decimal = 0
        Dim sumaSuma As Decimal = 0
        ' Grand total of all groups; it is the base for every month's share.
        For Each xItem In DokladyFAXX
            sumaSuma += xItem.sumCelkom
        Next
        Dim celkovoArepka As Decimal = 0
        ' Share is the month total divided by one percent of the grand total: a 2000 grand total
        ' gives 20, so a 500 month shows 25. A zero total is replaced by 1 to avoid dividing by
        ' zero.
        Dim jedenPercent = sumaSuma / 100
        If jedenPercent = 0 Then
            jedenPercent = 1
        End If

        ' naplnenie mesiacov
        Dim lObdobie As Double = 0

        Dim nasloXX As Boolean = False
        ' The counter is a Double so it compares directly with the averaged month number; groups
        ' whose month is outside 1–12 still count in the grand total but get no row.
        For i As Double = 1 To 12
            nasloXX = False
            lObdobie = i
            Dim DokladyFarxxXX As Object = From dok In DokladyFAXX Where dok.obdobie = lObdobie
            For Each xItem In DokladyFarxxXX
                If i = xItem.obdobie Then
                    sumaKumulativne += xItem.sumCelkom
                    celkovoArepka = xItem.sumCelkom / jedenPercent
                    ' The month is shown as two digits, for example 3 becomes "03"; the running
                    ' total already includes this month.
                    _dataTableHelper.AddRow(xItem.obdobie.ToString.PadLeft(2, "0"c), xItem.sumZaklad, xItem.sumDphZnizena, xItem.sumDphZakladna, xItem.sumCelkom, celkovoArepka, sumaKumulativne)
                    nasloXX = True
                End If
            Next
            If Not nasloXX Then
                ' A month with no documents gets zero amounts but repeats the running total so
                ' far, so the cumulative column never drops.
                _dataTableHelper.AddRow(i.ToString.PadLeft(2, "0"c), 0, 0, 0, 0, 0, sumaKumulativne)
            End If
        Next

        GridControl1.DataSource = TableStavy
        GridControl1.Refresh()

    End Sub

#End Region ' Nastavenie Hodnôt

#Region " CUD "

#End Region ' CUD

#Region " Komunikácia s databázou "

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepocet.Click
        ' Disabled until a filter editor changes again.
        BSimpleButtonPrepocet.Enabled = False
        NastavHlavickoveUdaje()
        UlozVsetkyHodnoty()
    End Sub

#End Region ' Komunikácia s databázou

    Private Sub BLookUpEditObdobie_EditValueChanged_1(sender As Object, e As EventArgs) Handles BLookUpEditObdobie.EditValueChanged
        ' Also fires while PoInite fills the lookup, before loaded is set; this exit keeps it from
        ' swapping the unit of work then.
        If Not loaded Then Exit Sub

        Dim lvybrObdobie As String = BLookUpEditObdobie.EditValue
        Dim lvybrRok As AppRok = Nothing
        ' A key found among the main years that is not a calendar year gets a unit of work by that
        ' key, and the dates are reset only when either one falls outside it.
        If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(lvybrObdobie, lvybrRok) AndAlso Not lvybrRok.JeKalendarny Then
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, lvybrObdobie, eAplikaciaTyp.ECOSUN_FENREVEL, "1")

            ' Ak prepnem rok na zmen aj ( ak tam nie je rozmedzie )
            If Not lvybrRok.ObsahujeDatum(CDate(BDateEditOd.EditValue)) OrElse Not lvybrRok.ObsahujeDatum(CDate(BDateEditDo.EditValue)) Then
                BDateEditOd.EditValue = lvybrRok.RokuZaciatok.Date
                BDateEditDo.EditValue = lvybrRok.RokuKoniec.Date
            End If

        Else
            ' Otherwise the key is read as a calendar year; the range is reset to 1 January–31
            ' December of that year only when the start date lies in a different year.
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BLookUpEditObdobie.EditValue), eAplikaciaTyp.ECOSUN_FENREVEL, "1")
            If Not CInt(BLookUpEditObdobie.EditValue) = CDate(BDateEditOd.EditValue).Year Then
                ' Ak prepnem rok na zmen aj rozmedzie                
                BDateEditOd.EditValue = New Date(CInt(BLookUpEditObdobie.EditValue), 1, 1)
                BDateEditDo.EditValue = New Date(CInt(BLookUpEditObdobie.EditValue), 12, 31)
            End If

        End If
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        If Me.oTpoh = eTpoh.VE Then
            ' The printed title follows the document direction: VE prints as sales, any other
            ' value as purchases.
            PrintComponenet(BLayoutControl1, "Prehľad odbytu", True)
        Else
            PrintComponenet(BLayoutControl1, "Prehľad nákupu", True)
        End If
    End Sub

    ''' <summary>
    ''' Document-type filter choices used by NastavHlavickoveUdaje; each value has a Slovak display
    ''' text in its Description attribute, and PoInite binds the type to the selection combo.
    ''' </summary>
    Public Enum eRozsahPrehlZaObd
        <Description("Všetky doklady")>
        VsetkyDoklady
        <Description("Daňové doklady (FA)")>
        DanoveDokladyFA
        <Description("Dodacie listy  (DL)")>
        DodacieListyDL
        <Description("Všetky zahraničné")>
        VsetkyZahranicne
        <Description("Daňové zahraničné")>
        DanoveZahranicne
        <Description("Zahraničné dod. listy")>
        ZahranicneDodListy
    End Enum

    ''' <summary>
    ''' Any filter change, including the period lookup that also has its own handler, only allows a
    ''' recalculation and does not start one.
    ''' </summary>
    Private Sub BLookUpEditObdobie_Validated(sender As Object, e As EventArgs) Handles BLookUpEditObdobie.EditValueChanged, _
        BImageComboBoxEditTypVyberu.EditValueChanged, BLookUpEditHS.EditValueChanged, BLookUpEditMena.EditValueChanged, BDateEditOd.EditValueChanged, BDateEditDo.EditValueChanged
        BSimpleButtonPrepocet.Enabled = True
    End Sub

End Class
End Namespace

' Shows a bank account's running balance per period of the application year, with an optional
' second set of columns for accounts kept in a foreign currency. The constructor binds the bank
' lookup and the year selector. InitAsData sets loaded and fills the grid through
' NastavHlavickoveUdaje. That method reads the opening balance, sums bank documents per month
' (calendar year) or per fiscal period, and accumulates balances into celkStav and celkStav2,
' which the grid footer then reports. Once loaded, changing the bank or the period reruns the
' calculation, and a period change also replaces the unit of work.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Pu
Public Class uPanelBankaPrehladZaObd
    Inherits uPanelEmpty
    ''' <summary>
    ''' These names tie the table columns to the footer summary, which checks COLUMN_4_NAME to
    ''' choose which running balance to show.
    ''' </summary>
    Friend Const COLUMN_1_NAME As String = "Mesiac"
    Friend Const COLUMN_2_NAME As String = "Prijem"
    Friend Const COLUMN_3_NAME As String = "Vydaj"
    Friend Const COLUMN_4_NAME As String = "Zostatok"
    Friend Const COLUMN_5_NAME As String = "Prijem2"
    Friend Const COLUMN_6_NAME As String = "Vydaj2"
    Friend Const COLUMN_7_NAME As String = "Zostatok2"
    ''' <summary>
    ''' Holds the rows shown in the grid; NastavHlavickoveUdaje clears and refills it on every
    ''' recalculation.
    ''' </summary>
    Private _dataTableHelper As New ObneDor.EcoSun.Data.DataTableHelper()
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Running balances; after a recalculation they hold the closing balances that the footer
    ''' summary displays.
    ''' </summary>
    Private celkStav As Decimal = 0
    Private celkStav2 As Decimal = 0
    Private bankaOid As Guid

    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Outside the designer, a unit of work is created and the lookups are bound, but the grid
    ''' stays empty until InitAsData is called.
    ''' </summary>
    Sub New(lAppwin As AplikaciaWin, aBankaOid As Guid, lparentform As bXtraForm, lnadpis As String)

        MyBase.New(lparentform)

        InitializeComponent()
        LayoutControlItem3.ContentVisible = False
        Me.Nadpis = lnadpis
        Me.bankaOid = aBankaOid

        If Not (Systemove.IsDesignMode) Then
            Uow = New UnitOfWorkEcoSun(lAppwin.AplikaciaData)
            PoInite()
        End If

    End Sub

    ''' <summary>
    ''' Columns are added only on first access, while Count is 0. AddRow values are positional in
    ''' this order: period, receipts, expenses, balance, then the second-currency triple.
    ''' </summary>
    Private ReadOnly Property TableStavy As DataTable
        Get

            If _dataTableHelper.Columns.Count = 0 Then
                _dataTableHelper.AddColumn(COLUMN_1_NAME, ObneDor.EcoSun.Data.eDataType.Char) ' Mesiac
                _dataTableHelper.AddColumn(COLUMN_2_NAME, ObneDor.EcoSun.Data.eDataType.Currency)    ' Prijem
                _dataTableHelper.AddColumn(COLUMN_3_NAME, ObneDor.EcoSun.Data.eDataType.Currency)    ' Vydaj
                _dataTableHelper.AddColumn(COLUMN_4_NAME, ObneDor.EcoSun.Data.eDataType.Currency)    ' Zostatok
                _dataTableHelper.AddColumn(COLUMN_5_NAME, ObneDor.EcoSun.Data.eDataType.Currency)    ' Prijem2
                _dataTableHelper.AddColumn(COLUMN_6_NAME, ObneDor.EcoSun.Data.eDataType.Currency)    ' Vydaj2
                _dataTableHelper.AddColumn(COLUMN_7_NAME, ObneDor.EcoSun.Data.eDataType.Currency)    ' Zostatok2
            End If

            Return _dataTableHelper.DataSource
        End Get
    End Property


    ''' <summary>
    ''' The recalculation button starts disabled, and a change in the bank or period editor enables
    ''' it.
    ''' </summary>
    Private Sub uPanelKartaPrehladPohyby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not (Systemove.IsDesignMode) Then
            BSimpleButtonPrepocet.Enabled = False
        End If
    End Sub

    Private Sub PoInite()

        SpolFun.BindXpoLookupView(pbLookUpEditXpcBanka, NameOf(tBanka.Nazov), DataSpolFun.GetView(Of tBanka)(Uow, Nothing, Nothing),
                                  Nothing, New String() {NameOf(tBanka.Cislo), NameOf(tBanka.Nazov)}, Nothing, 0, -1, NameOf(bLookUpEditBase.EditValueObject))
        ' Setting EditValue raises the change handler, which recalculates only once loaded is set.
        pbLookUpEditXpcBanka.EditValue = bankaOid
        SpolFun.NastavRoky(Nothing, BLookUpEditObdobie, Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok)
    End Sub

    ''' <summary>
    ''' The footer shows the final running balance instead of a column sum, because adding up
    ''' running balances would be meaningless. Every summary item other than Zostatok gets
    ''' celkStav2.
    ''' </summary>
    Private Sub GridView1_CustomSummaryCalculate(sender As Object, e As CustomSummaryEventArgs) Handles GridView1.CustomSummaryCalculate
        If e.FieldValue IsNot Nothing Then
            If CType(e.Item, DevExpress.XtraGrid.GridColumnSummaryItem).FieldName = COLUMN_4_NAME Then
                e.TotalValue = celkStav
            Else
                e.TotalValue = celkStav2
            End If
        End If
    End Sub


    ''' <summary>
    ''' loaded must be set before NastavHlavickoveUdaje runs, because that method returns at once
    ''' while loaded is false.
    ''' </summary>
    Public Sub InitAsData()
        loaded = True
        GridControl1.ForceInitialize()
        GridControl1.DataSource = TableStavy
        NastavHlavickoveUdaje()
    End Sub

    Private Sub NastavHlavickoveUdaje()

        If Not loaded Then
            Return
        End If

        ' The grid is detached while its rows are rebuilt.
        GridControl1.DataSource = Nothing
        bankaOid = CType(pbLookUpEditXpcBanka.EditValue, Guid)

        _dataTableHelper.RemoveAllRows()

        Dim lBanka = Uow.GetObjectByKey(Of tBanka)(bankaOid)
        Dim stav As Decimal = 0
        Dim stavMenaCM As Decimal
        Dim pouzivaMenu As Boolean
        If lBanka IsNot Nothing Then
            stav = lBanka.PocStav
            pouzivaMenu = (lBanka.Mena IsNot Nothing)
        End If
        ' For a foreign-currency bank, the main columns use PocStavCM and the CM amounts, while
        ' the second set uses PocStav and the base amounts. Without a currency, the domestic
        ' currency code is shown and the second balance stays 0.
        If pouzivaMenu Then
            If lBanka IsNot Nothing Then
                stav = lBanka.PocStavCM
                stavMenaCM = lBanka.PocStav
                BTextEditMena.EditValue = lBanka.Mena.KodMeny
                BCalcEditPocStavEur.EditValue = stavMenaCM
            End If
        Else
            Dim lMenaDefault = Uow.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena
            If lMenaDefault IsNot Nothing Then
                BTextEditMena.EditValue = lMenaDefault.KodMeny
            End If
        End If

        BTextEditPocStav.EditValue = stav


        celkStav = stav
        celkStav2 = If(pouzivaMenu, stavMenaCM, 0)
        ' No date filter is applied here, so the month grouping covers every document of this bank
        ' that the unit of work returns.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then


            Dim data = (From bd In New XPQuery(Of tBankovyDoklad)(Uow) Where bd.Banka.Oid = Me.bankaOid
                        Order By bd.Datum.Month
                        Group By bd.Datum.Month
                        Into Obdobie = Min(bd.Datum.Month),
                             Prijem = Sum(bd.Kredit),
                             Vydaj = Sum(-bd.Debet),
                             PrijemCM = Sum(bd.KreditCM),
                             VydajCM = Sum(-bd.DebetCM)
                        Select Obdobie, Prijem, Vydaj, PrijemCM, VydajCM).ToList


            ' Each month from 1 to 12 gets a row; a month without documents repeats the previous
            ' balance with zero movements.
            For mm = 1 To 12
                Dim MM_2 = mm.ToString("D2")
                Dim db = (From d In data Where d.Obdobie = mm).FirstOrDefault
                If db Is Nothing Then
                    _dataTableHelper.AddRow(MM_2, 0, 0, celkStav, 0, 0, celkStav2)
                Else
                    If pouzivaMenu Then
                        ' Vydaj is the negated debit sum and is subtracted again, so the balance
                        ' changes by Kredit + Debet. For example, an opening of 1000 with credits
                        ' of 500 and debits stored as -200 gives 1300.
                        celkStav += db.PrijemCM - db.VydajCM
                        celkStav2 += db.Prijem - db.Vydaj
                        _dataTableHelper.AddRow(MM_2, db.PrijemCM, db.VydajCM, celkStav, db.Prijem, db.Vydaj, celkStav2)
                    Else
                        celkStav += db.Prijem - db.Vydaj
                        ' Only four values are passed here, so the hidden second-currency cells
                        ' stay unset.
                        _dataTableHelper.AddRow(MM_2, db.Prijem, db.Vydaj, celkStav)
                    End If
                End If
            Next

        Else
            ' For a fiscal year, documents are limited to the range from the start date up to, but
            ' not including, the day after the end, so the whole last day counts. Grouping then
            ' runs in memory after ToList, because it calls appRok.ObdobieZDatumu on each date.
            Dim appRok As AppRok = Uow.AplikaciaData.ROT.AppRok
            Dim d0 As Date = appRok.RokuZaciatok.Date
            Dim d1 As Date = appRok.RokuKoniec.Date.AddDays(1)

            Dim data0 = From bd In New XPQuery(Of tBankovyDoklad)(Uow) Where bd.Banka.Oid = Me.bankaOid AndAlso
                                bd.Datum >= d0 AndAlso bd.Datum < d1

            Dim data = (From bd In data0
                        Select bd.Datum, Prijem = bd.Kredit, Vydaj = -bd.Debet,
                              PrijemCM = bd.KreditCM,
                              VydajCM = -bd.DebetCM).ToList _
                                              .GroupBy(Function(bd) appRok.ObdobieZDatumu(bd.Datum), Function(bd) bd,
                                                       Function(Obdobie, d) New With {.Obdobie = Obdobie,
                                                           .Prijem = (Aggregate i In d Into Sum(i.Prijem)), .Vydaj = (Aggregate i In d Into Sum(i.Vydaj)),
                                                                                    .PrijemCM = (Aggregate i In d Into Sum(i.PrijemCM)), .VydajCM = (Aggregate i In d Into Sum(i.VydajCM))}) _
                                              .Select(Function(d) New With {d.Obdobie, d.Prijem, d.Vydaj, d.PrijemCM, d.VydajCM}).ToList


            ' Periods run from 1 to PocetObdobi and are labeled by PopisObdobia. The running
            ' balance is carried forward the same way as in the calendar branch.
            For mm = 1 To appRok.PocetObdobi
                Dim obdobie = appRok.PopisObdobia(mm)
                Dim db = (From d In data Where d.Obdobie = mm).FirstOrDefault
                If db Is Nothing Then
                    _dataTableHelper.AddRow(obdobie, 0, 0, celkStav, 0, 0, celkStav2)
                Else
                    If pouzivaMenu Then
                        celkStav += db.PrijemCM - db.VydajCM
                        celkStav2 += db.Prijem - db.Vydaj
                        _dataTableHelper.AddRow(obdobie, db.PrijemCM, db.VydajCM, celkStav, db.Prijem, db.Vydaj, celkStav2)
                    Else
                        celkStav += db.Prijem - db.Vydaj
                        _dataTableHelper.AddRow(obdobie, db.Prijem, db.Vydaj, celkStav)
                    End If
                End If
            Next

        End If
        ' The second-currency columns appear only in currency mode and are placed at indexes 4 to
        ' 6, which moves GridColumn5 to 7.
        GridColumnPrijem2.Visible = pouzivaMenu
        GridColumnVydaj2.Visible = pouzivaMenu
        GridColumnZostatok2.Visible = pouzivaMenu
        layPocstavEur.ContentVisible = pouzivaMenu
        If pouzivaMenu Then
            GridColumnPrijem2.VisibleIndex = 4
            GridColumnVydaj2.VisibleIndex = 5
            GridColumnZostatok2.VisibleIndex = 6
            GridColumn5.VisibleIndex = 7
        End If

        GridControl1.DataSource = TableStavy
        GridControl1.Refresh()
    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonPrepocet.Click

        ' The button stays disabled until the bank or period changes again.
        BSimpleButtonPrepocet.Enabled = False
        Prepocet()
    End Sub

    Private Sub Prepocet()
        ' The table is rebuilt before UlozVsetkyHodnoty runs.
        NastavHlavickoveUdaje()
        UlozVsetkyHodnoty()
    End Sub

    ''' <summary>
    ''' The period value selects the year for a new unit of work: calendar years pass it as an
    ''' integer, other years as a string.
    ''' </summary>
    Private Sub ObdobieChanged(sender As Object, e As EventArgs) Handles BLookUpEditObdobie.EditValueChanged
        If Not loaded Then
            Return
        End If
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BLookUpEditObdobie.EditValue), eAplikaciaTyp.Pu, "1")
        Else
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CStr(BLookUpEditObdobie.EditValue), eAplikaciaTyp.Pu, "1")
        End If

    End Sub


    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        PrintComponenet(BLayoutControl1, "Prehľad banky", True)
    End Sub

    ''' <summary>
    ''' This handler serves both editors. It enables the recalculation button and, once loaded,
    ''' recalculates immediately.
    ''' </summary>
    Private Sub BLookUpEditObdobie_Validated(sender As Object, e As EventArgs) Handles BLookUpEditObdobie.EditValueChanged, pbLookUpEditXpcBanka.EditValueChanged
        BSimpleButtonPrepocet.Enabled = True
        If loaded Then
            Prepocet()
        End If
    End Sub
End Class

End Namespace

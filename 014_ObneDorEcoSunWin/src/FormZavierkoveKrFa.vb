' Generates year-end exchange-rate differences for open foreign-currency invoices. The constructor
' fixes the closing date and suggests the next document number. Both buttons call GenerujZKR,
' which loads qualifying balances, checks a rate exists for each currency and builds one item per
' balance into ZoznamKR. OK commits and closes the form. Kontrola runs without committing and
' shows the items read-only.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Public Class FormZavierkoveKrFa
    Inherits bXtraForm

    Dim CisloDokladu As Long = 0
    ''' <summary>
    ''' Form-level unit of work, used for the lookups and the rate-list check; GenerujZKR opens its
    ''' own.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Closing date. It is 31 December of Rok for a calendar year, otherwise the end date of the
    ''' application year.
    ''' </summary>
    Dim datum As Date

    ' Overriden vlastnosti a metody:
#Region " Overriden vlastnosti a metody "

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.new(lAplikaciaWin)

        InitializeComponent()
        lblRok.Text = "Pre rok " + AplikaciaData.Rok

        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            datum = New Date(CInt(AplikaciaData.Rok), 12, 31)
        Else
            datum = AplikaciaData.ROT.AppRok.RokuKoniec.Date
        End If

        uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim n As tNastaveniaOasisGlobal = CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        ' The three lookups are bound to the global settings object n, so they show the configured
        ' document type and profit/loss accounts; they are made read-only below.
        SpolFun.BindXpoLookupView(Me.BLookUpEditDruhZKR, "Druh", DataSpolFun.GetView(Of tDruhUctDokladu)(CType(uow, UnitOfWorkSun)), _frmEditDetail.BindProperty("DruhDokladuZavKR"), {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, n, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(Me.BLookUpEditUcetZKrZisk, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(CType(uow, UnitOfWorkSun), DataSpolfunEcoSun.DajCriteriaAnalytUcet), _frmEditDetail.BindProperty("UcetZavKrZisk"), {"Ucet", "Nazov"}, n, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(Me.BLookUpEditUcetZKrStrata, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(CType(uow, UnitOfWorkSun), DataSpolfunEcoSun.DajCriteriaAnalytUcet), _frmEditDetail.BindProperty("UcetZavKrStrata"), {"Ucet", "Nazov"}, n, 0, -1, "EditValueObject")

        Me.BLookUpEditDruhZKR.ReadOnly = True
        Me.BLookUpEditDruhZKR.VypniTriBodkyTlacitka = True
        Me.BLookUpEditUcetZKrStrata.ReadOnly = True
        Me.BLookUpEditUcetZKrStrata.VypniTriBodkyTlacitka = True
        Me.BLookUpEditUcetZKrZisk.ReadOnly = True
        Me.BLookUpEditUcetZKrZisk.VypniTriBodkyTlacitka = True

        Me.BDateEditZKR.ReadOnly = True

        ' Stays 0 when no document type is configured; otherwise the type is reloaded first so the
        ' next number for the closing date is computed from current data.
        Dim cislo As Int64 = 0
        If n.DruhDokladuZavKR IsNot Nothing Then
            n.DruhDokladuZavKR.DeepReloadBezKolekcii()
            cislo = n.DruhDokladuZavKR.DajDalsieCislo(datum, -1)
        End If

        Me.BCalcEditCisloDokladu.EditValue = cislo
        Me.BDateEditZKR.EditValue = datum

    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        GenerujZKR(AplikaciaData, CInt(BCalcEditCisloDokladu.EditValue), True)
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        BSimpleButtonZrusit.PerformClick()
    End Sub

    ''' <summary>
    ''' Escape clicks the cancel button, which closes the form, and clears msg before the base class
    ''' sees it.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer)
        End Select
        If VyprazdnitBuffer Then msg = Nothing
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub


    Private Sub BSimpleButtonKL_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKL.Click
        Dim form_ As New GridKurzovyListok(AplikaciaWin)
        form_.ShowDialogSun(Me)

        ' Re-checked after the rate-list dialog closes so the warning label reflects any rates
        ' just entered.
        SkontrolujKurz()
    End Sub

    ''' <summary>
    ''' Builds one generated item per qualifying balance into ZoznamKR. When commit is False nothing
    ''' is saved, which is how the preview works.
    ''' </summary>
    Public Sub GenerujZKR(AplikaciaData As AplikaciaData, CisloDokladu As Long, commit As Boolean)
        AplikaciaWin.AktualizujProgress("Generovanie závierkových kurzových rozdielov", "Načítanie dokladov", "1", -1, False, False)
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        ZoznamKR = New XPCollectionSun(Of tSaldoPol)(uow, False)
        Dim cdj As Integer = 0
        Dim ZoznamTmp As List(Of tSaldo)

        ' Calendar years filter and generate by year number (cdj), other years by the closing
        ' date. In both, the in-memory Where after ToList skips balances for which MaZavierkovyKR
        ' reports an existing item.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            cdj = CInt(AplikaciaData.Rok)
            ZoznamTmp = (From s In uow.Query(Of tSaldo)()
                         Where (s.Agenda = eSaldoAgenda.FaktúryVystavené Or s.Agenda = eSaldoAgenda.FaktúryPrijaté) And s.Rozdiel <> 0D And s.Mena IsNot Nothing And
                               s.Datum.Year <= cdj
                         Select s).ToList.Where(Function(s) Not s.MaZavierkovyKR(cdj, 0)).ToList
        Else
            ZoznamTmp = (From s In uow.Query(Of tSaldo)()
                         Where (s.Agenda = eSaldoAgenda.FaktúryVystavené Or s.Agenda = eSaldoAgenda.FaktúryPrijaté) And s.Rozdiel <> 0D And s.Mena IsNot Nothing And
                               s.Datum <= datum
                         Select s).ToList.Where(Function(s) Not s.MaZavierkovyKR(datum, 0)).ToList
        End If

        ' Stops before anything is generated if any currency lacks a rate, resetting the progress
        ' display.
        If Not SkontrolujKurzy(ZoznamTmp) Then
            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
            Return
        End If

        AplikaciaWin.AktualizujProgress("Generovanie závierkových kurzových rozdielov", String.Empty, ZoznamTmp.Count.ToString, -10, True, False)
        Dim cit As Integer = 0
        Dim result As tSaldoPol = Nothing
        For Each zkr In ZoznamTmp
            cit += 1
            AplikaciaWin.AktualizujProgress($"{cit}/{ZoznamTmp.Count} Doklad {zkr.CisloDokladu.ToString & ", " & zkr.Mena.KodMeny}", String.Empty, String.Empty, cit, True, False)

            If AplikaciaData.ROT.AppRok.JeKalendarny Then
                result = zkr.GenerujZavierkovyKR(cdj, CisloDokladu)
            Else
                result = zkr.GenerujZavierkovyKR(datum, CisloDokladu)
            End If

            ZoznamKR.Add(result)
            ' Commits after each item, so items generated before a later failure are already
            ' saved.
            If commit Then
                uow.CommitChanges()
            End If
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

    ''' <summary>
    ''' Checks each distinct currency once. The rate is read for the day after the closing date,
    ''' e.g. closing 31.12. looks up 1.1. A zero rate shows a blocking message and returns False.
    ''' </summary>
    Private Function SkontrolujKurzy(ZoznamFA As List(Of tSaldo)) As Boolean
        Dim gr = ZoznamFA.GroupBy(Function(m) m.Mena, Function(Mena, a) New With {.Mena = Mena, .Group = a})
        For Each fa In gr.Select(Function(x) x.Mena).ToList
            Dim kurz As Decimal = fa.DajKurzPreDatum(datum.AddDays(1))
            If kurz = 0 Then
                Info.Zakaz($"Chýba kurz {fa.KodMeny} z {datum:d.M.yyyy}")
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub BSimpleButtonParUct_Click(sender As Object, e As EventArgs) Handles BSimpleButtonParUct.Click
        AplikaciaWin.OtvorNastavenia(193, Nothing)
    End Sub

    Private Sub FormZavierkoveKrFa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SkontrolujKurz()
    End Sub

    Private Sub SkontrolujKurz()
        ' Only checks that a rate-list entry exists for exactly the closing date and shows a
        ' warning label if not; it does not block generation.
        Dim jeKurz As Boolean = (From k In uow.Query(Of tKurzovyListok)() Where k.Datum = datum).Any
        If jeKurz Then
            lblError.Text = " "
        Else
            lblError.Text = "Nie je načítaný kurzový lístok pre " & datum.Date.ToShortDateString
        End If
    End Sub

    Private Sub BSimpleButtonKontrola_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKontrola.Click
        ' Dry run: generates into ZoznamKR without committing, then shows the result in a
        ' non-editable grid.
        GenerujZKR(AplikaciaData, CLng(BCalcEditCisloDokladu.EditValue), False)

        Dim v As New GridSaldoPol(AplikaciaWin, ZoznamKR)
        v.UPanelGridSaldo.ZakazEdit = True
        v.ShowDialogSun(Me)
    End Sub

    ''' <summary>
    ''' Replaced on every GenerujZKR call; Kontrola reads it right after generation to display the
    ''' preview.
    ''' </summary>
    Private ZoznamKR As XPCollectionSun(Of tSaldoPol)

#End Region

End Class

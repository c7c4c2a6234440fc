' Computes the rows of a tUctZavVykaz report from tHlavnaKniha balances, keeping exact values and
' values rounded to Vykaz.dm decimal places side by side. Vypocet first makes sure a row exists
' for each row definition and resets the exact values. NaplnRiadkyVykazu then fills account-based
' details from the ledger, totals range details over row-number ranges, and totals the rounded
' values separately. When the report asks for it and the HV figures agree, it adjusts rounded
' values downward from the HV rows so they match the ledger: DorovnajDetaily and DorovnajRiadkyS/V
' call each other, and each step goes through DorovnajPole. Everything runs in the report's unit
' of work, which is committed once at the end, and progress is reported through the Priebeh event.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.System.Linq.Dynamic
Imports System.Math

Public Class UctZavNapocetOld

    ''' <summary>
    ''' Taken from the report in the constructor; every current-year query and the single
    ''' CommitChanges at the end of NaplnRiadkyVykazu go through it.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    Private AplikaciaDataEco As AplikaciaDataEcosun
    Private Vykaz As tUctZavVykaz

    ''' <summary>
    ''' Raised at each stage and once per row inside the loops; in the loops infoValue is the
    ''' running count of rows processed and Cancel is True.
    ''' </summary>
    Public Event Priebeh(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)


    ''' <summary>
    ''' These two criteria pick the HV row of the Súvaha part and of the Výsledovka part. NaplnHV,
    ''' NaplnHVZaok and the rounding adjustment look rows up with them.
    ''' </summary>
    Dim CritHVsuvaha As CriteriaOperator = CriteriaOperator.Parse("Definicia.Vykaz = ? and Definicia.Zaradenie = ?", eUctZavVykaz.Súvaha, eUctZavZaradenie.HV)
    Dim CritHVvysledovka As CriteriaOperator = CriteriaOperator.Parse("Definicia.Vykaz = ? and Definicia.Zaradenie = ?", eUctZavVykaz.Výsledovka, eUctZavZaradenie.HV)

    ''' <summary>
    ''' Set by Vypocet. After the rounding adjustment, it chooses between the re-totalling that
    ''' keeps the previous rounded totals in the *Old fields and the plain rounded re-totalling.
    ''' </summary>
    Public KontrolaPoNapocte As Boolean = False

    ''' <summary>
    ''' Caps the number of passes each adjustment loop may make. AktCyklus is one counter shared by
    ''' all those loops; each loop resets it and finishes before the recursive DorovnajDetaily calls
    ''' begin, so a nested call never changes the count of a loop that is still running.
    ''' </summary>
    Private MaxCyklov As Integer = 10
    Private AktCyklus As Integer = 0

    ''' <summary>
    ''' Created only on first read and reused after that. Within Vypocet the first read comes after
    ''' VytvorRiadkyVykazu has added the missing rows. The range lookups read rows from here while
    ''' the loops walk Vykaz.Riadky with its own sorting and filter.
    ''' </summary>
    Private _riadky As XPCollection(Of tUctZavRiadok)
    Public ReadOnly Property Riadky() As XPCollection(Of tUctZavRiadok)
        Get
            If _riadky Is Nothing Then _riadky = New XPCollection(Of tUctZavRiadok)(Vykaz.Riadky)
            Return _riadky
        End Get
    End Property

    ''' <summary>
    ''' _ZistenyMinulyRok records that _ExistujeMinulyRok has been determined, so the previous-year
    ''' query runs at most once until NacitatMinulyrok(True) clears it.
    ''' </summary>
    Dim _ZistenyMinulyRok As Boolean
    Dim _ExistujeMinulyRok As Boolean

    Public ReadOnly Property ExistujeMinulyRok As Boolean
        Get

            ' On the first read, opens a unit of work for the year returned by
            ' DataSpolfunEcoSun.MinulyRok and counts its tHlavnaKniha records. The result is True
            ' only when that year exists and has at least one record; otherwise it stays False.
            If _ZistenyMinulyRok = False Then
                If DataSpolfunEcoSun.MinulyRok(uow) IsNot Nothing Then
                    Dim uowMinRok As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(uow.AplikaciaData, DataSpolfunEcoSun.MinulyRok(uow).Nazov, eAplikaciaTyp.Účtovníctvo, "1")
                    Dim pocetUcty As Integer

                    pocetUcty = (From qdoklady In uowMinRok.Query(Of tHlavnaKniha)() Select qdoklady).Count
                    If pocetUcty > 0 Then
                        _ExistujeMinulyRok = True
                    End If
                End If
                _ZistenyMinulyRok = True
            End If
            Return _ExistujeMinulyRok
        End Get
    End Property

    ''' <summary>
    ''' Passing True makes the next read query again. Passing False fixes the answer at False
    ''' without querying, so NapocitajRiadkyZHK skips the previous-year columns and
    ''' VytvorRiadkyVykazu resets MinRok only on sum rows.
    ''' </summary>
    Public Sub NacitatMinulyrok(nacitat As Boolean)
        If nacitat = True Then
            _ZistenyMinulyRok = False
        Else
            _ExistujeMinulyRok = nacitat
            _ZistenyMinulyRok = True
        End If
    End Sub

    Dim _uowMinRok As UnitOfWorkEcoSun
    ''' <summary>
    ''' Returns Nothing when there is no previous year. NaplnRiadokMinRok is reached only after
    ''' ExistujeMinulyRok has returned True, so it gets a unit of work opened once and reused for
    ''' every detail.
    ''' </summary>
    Public ReadOnly Property UowMinRok As UnitOfWorkEcoSun
        Get
            If ExistujeMinulyRok = True And _uowMinRok Is Nothing Then
                _uowMinRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(uow.AplikaciaData, DataSpolfunEcoSun.MinulyRok(uow).Nazov, eAplikaciaTyp.Účtovníctvo, "1")
            End If
            Return _uowMinRok
        End Get
    End Property

    ''' <summary>
    ''' The working unit of work comes from the report itself, so rows and details created or
    ''' changed here belong to the same session as the report.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData, lVykaz As tUctZavVykaz)
        AplikaciaDataEco = lAplikaciaData
        Vykaz = lVykaz
        uow = lVykaz.Uow
    End Sub

    ''' <summary>
    ''' Entry point. Rows and details must exist and be reset before any value is added to them, so
    ''' the order of these two calls matters.
    ''' </summary>
    Public Sub Vypocet(Optional kontrola As Boolean = False)
        KontrolaPoNapocte = kontrola
        RaiseEvent Priebeh("Nápočet výkazov účtovnej závierky", "Inicializácia výkazov", "1", -1, False, False)
        VytvorRiadkyVykazu()
        NaplnRiadkyVykazu()
    End Sub

    ''' <summary>
    ''' Each statement HV is filled only for the report types that contain that statement; the other
    ''' stays 0. HV_HlavnaKniha comes from DajStavHK with account prefix "710" and no HS, so any
    ''' account whose number starts with 710 is counted, still limited by ZoznamHS.
    ''' </summary>
    Private Sub NaplnHV()
        Vykaz.HV_Suvaha = 0
        Vykaz.HV_Vysledovka = 0
        If Vykaz.TypVykazu = eUctZavTyp.ÚčtovnáZávierka Or Vykaz.TypVykazu = eUctZavTyp.Súvaha Then
            Dim suvaha As tUctZavRiadok = Vykaz.Riadky.NajdiObjekt(Of tUctZavRiadok)(CritHVsuvaha)
            If suvaha IsNot Nothing Then Vykaz.HV_Suvaha = suvaha.Netto
        End If
        If Vykaz.TypVykazu = eUctZavTyp.ÚčtovnáZávierka Or Vykaz.TypVykazu = eUctZavTyp.Výsledovka Then
            Dim vysledovka As tUctZavRiadok = Vykaz.Riadky.NajdiObjekt(Of tUctZavRiadok)(CritHVvysledovka)
            If vysledovka IsNot Nothing Then Vykaz.HV_Vysledovka = vysledovka.AktStav
        End If
        Vykaz.HV_HlavnaKniha = DajStavHK(uow, "710", Nothing)
        NaplnHVZaok()
    End Sub

    ''' <summary>
    ''' Unlike NaplnHV, it checks no report type and resets nothing, so a field keeps its previous
    ''' value when its HV row is missing. After the rounding adjustment it runs again to pick up the
    ''' adjusted rows.
    ''' </summary>
    Public Sub NaplnHVZaok()

        Dim suvaha As tUctZavRiadok = Vykaz.Riadky.NajdiObjekt(Of tUctZavRiadok)(CritHVsuvaha)
        If suvaha IsNot Nothing Then Vykaz.HV_SuvahaZaok = suvaha.NettoZaok
        Dim vysledovka As tUctZavRiadok = Vykaz.Riadky.NajdiObjekt(Of tUctZavRiadok)(CritHVvysledovka)
        If vysledovka IsNot Nothing Then Vykaz.HV_VysledovkaZaok = vysledovka.AktStavZaok
    End Sub


    ''' <summary>
    ''' Exact values are computed first, because the rounded totals and the HV comparison depend on
    ''' them.
    ''' </summary>
    Private Sub NaplnRiadkyVykazu()
        RaiseEvent Priebeh("Nápočet výkazu účtovnej závierky", "", Vykaz.Riadky.Count.ToString, -10, False, False)
        NapocitajRiadkyZHK()
        NapocitajSumarneRiadky()
        NapocitajSumarneRiadkyZaokruhlene()

        NaplnHV()
        ' The adjustment runs only if the ledger HV and the Súvaha HV agree when rounded to 0
        ' places, and the ledger HV and the Výsledovka HV agree to 2 places. Example: ledger
        ' 1000.40 and Súvaha 1000.10 give a difference of 0.30, which rounds to 0 and passes;
        ' Výsledovka 1000.39 leaves 0.01 at two places and fails, so no adjustment is made.
        If Vykaz.DorovnatRozdielZaok = True And Round(Vykaz.HV_HlavnaKniha - Vykaz.HV_Suvaha, 0) = 0 And Round(Vykaz.HV_HlavnaKniha - Vykaz.HV_Vysledovka, 2) = 0 Then
            DorovnanieZaokruhlenia()
            If KontrolaPoNapocte Then
                KontrolaNapocitajSumarneRiadkyZaok()
            Else
                NapocitajSumarneRiadkyZaokruhlene()
            End If
        End If
        RaiseEvent Priebeh("Nápočet výkazu účtovnej závierky", "Zápis do databázy", "1", -10, False, False)
        ' Nothing is written to the database before this point; every change made during the run
        ' is stored here in one commit.
        uow.CommitChanges()
        RaiseEvent Priebeh("", "", "", -3, False, False)
    End Sub

    ''' <summary>
    ''' Account-based details get their values from the ledger here. Details with an empty Ucet are
    ''' range details and are left for the summing passes. Values are added with +=, so they rely on
    ''' the resets done earlier in VytvorRiadkyVykazu and VytvorDetailyRiadku.
    ''' </summary>
    Private Sub NapocitajRiadkyZHK()
        Dim PocetSpracovany As Integer = 0
        Dim PocetSpracovat As Integer = Vykaz.Riadky.Count
        For Each Riadok As tUctZavRiadok In Vykaz.Riadky

            VytvorDetailyRiadku(Riadok)
            For Each Detail As tUctZavDetail In Riadok.Detaily
                If ExtensionsString.IsEmpty(Detail.Definicia.Ucet) Then
                Else
                    NaplnRiadokAktRok(Riadok, Detail)
                    If ExistujeMinulyRok = True Then
                        NaplnRiadokMinRok(Riadok, Detail)
                    End If
                End If
            Next
            ' NettoZaok is the difference of the rounded parts, not the rounded Netto, so the
            ' rounded columns of a row always agree with each other. Example with dm 0: Brutto
            ' 10.6 and Korekcia 0.4 give Netto 10.2, but NettoZaok is 11 - 0 = 11.
            Riadok.Netto = Riadok.Brutto - Riadok.Korekcia
            Riadok.BruttoZaok = Round(Riadok.Brutto, Vykaz.dm)
            Riadok.KorekciaZaok = Round(Riadok.Korekcia, Vykaz.dm)
            Riadok.NettoZaok = Riadok.BruttoZaok - Riadok.KorekciaZaok
            Riadok.AktStavZaok = Round(Riadok.AktStav, Vykaz.dm)
            If ExistujeMinulyRok Then
                ' For Súvaha rows the previous year is Brutto minus Korekcia, built from the two
                ' totals NaplnRiadokMinRok collected. For other rows MinRok was already added to
                ' directly.
                If Riadok.Definicia.Vykaz = eUctZavVykaz.Súvaha Then
                    Riadok.MinRok = Riadok.MinRokBrutto - Riadok.MinRokKorekcia
                End If
                Riadok.MinRokZaok = Round(Riadok.MinRok, Vykaz.dm)
            End If
            PocetSpracovany += 1
            RaiseEvent Priebeh($"Nápočet výkazu {PocetSpracovany}/{PocetSpracovat}", "", "", PocetSpracovany, True, False)
        Next
    End Sub

    ''' <summary>
    ''' Rows are walked in ascending CisloRiadku, so a range that covers only lower-numbered rows
    ''' reads totals that have already been finished in this pass.
    ''' </summary>
    Public Sub NapocitajSumarneRiadky()
        Dim PocetSpracovat As Integer = Vykaz.Riadky.Count
        RaiseEvent Priebeh($"Nápočet výkazu", String.Empty, PocetSpracovat.ToString, -1, False, False)
        Dim PocetSpracovany As Integer = 0

        Vykaz.Riadky.Sorting = New SortingCollection(New DevExpress.Xpo.SortProperty("Definicia.CisloRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))

        For Each RIADOK As tUctZavRiadok In Vykaz.Riadky
            For Each Detail As tUctZavDetail In RIADOK.Detaily
                If RIADOK.Definicia.SumarnyRiadok And RIADOK.Vykaz.Definicia.DruhVykazu = eDruhVykazu.Vlastny Then
                    RIADOK.Plan = 0
                    RIADOK.Suma1 = 0
                    RIADOK.AktStav = 0
                End If

                If Not ExtensionsString.IsEmpty(Detail.Definicia.Ucet) Then
                Else
                    ' Selects the rows of the same statement whose number lies within the detail's
                    ' range, bounds included. Example: a range from 10 to 20 on a Súvaha row adds
                    ' up Brutto and Korekcia of Súvaha rows 10 through 20.
                    Dim PocetRiadkov As IEnumerable(Of tUctZavRiadok) = Riadky.Where(Function(x As tUctZavRiadok) x.Definicia.CisloRiadku >= Detail.Definicia.OdCislaRiadku And x.Definicia.CisloRiadku <= Detail.Definicia.DoCislaRiadku And x.Definicia.Vykaz = RIADOK.Definicia.Vykaz)
                    If RIADOK.Definicia.Vykaz = eUctZavVykaz.Súvaha Then
                        Detail.Ciastka = PocetRiadkov.Sum(Function(x) x.Brutto)
                        ' DajSumu applies the detail's sign rule and its Funkcia multiplier before
                        ' the amount is added to the row, and the detail keeps that final value.
                        DajSumu(Detail.Ciastka, Detail)
                        RIADOK.Brutto += Detail.Ciastka
                        Detail.Korekcia = PocetRiadkov.Sum(Function(x) x.Korekcia)
                        DajSumu(Detail.Korekcia, Detail)
                        RIADOK.Korekcia += Detail.Korekcia
                    Else
                        Detail.Ciastka = PocetRiadkov.Sum(Function(x) x.AktStav)
                        DajSumu(Detail.Ciastka, Detail)
                        RIADOK.AktStav += Detail.Ciastka

                        Detail.Plan = PocetRiadkov.Sum(Function(x) x.Plan)
                        DajSumu(Detail.Plan, Detail)
                        RIADOK.Plan += Detail.Plan
                        Detail.Suma1 = PocetRiadkov.Sum(Function(x) x.Suma1)
                        DajSumu(Detail.Suma1, Detail)
                        RIADOK.Suma1 += Detail.Suma1

                    End If
                    ' The previous-year column is totalled for both statements, using MinRok
                    ' values that NapocitajRiadkyZHK already finished.
                    Detail.MinRok = PocetRiadkov.Sum(Function(x) x.MinRok)
                    DajSumu(Detail.MinRok, Detail)
                    RIADOK.MinRok += Detail.MinRok
                End If
            Next
            RIADOK.Netto = RIADOK.Brutto - RIADOK.Korekcia
            PocetSpracovany += 1
            RaiseEvent Priebeh($"Spracovanie súčtov {PocetSpracovany}/{PocetSpracovat}", String.Empty, String.Empty, PocetSpracovany, True, False)
        Next
    End Sub

    ''' <summary>
    ''' Totals the rounded values of the rows in each range instead of rounding the exact totals, so
    ''' each total equals the sum of the rounded items it covers. Example with dm 0: 1.4 + 1.4
    ''' rounds to 1 + 1 = 2, while the exact 2.8 would round to 3. A positive VyssieOdRiadku limits
    ''' the pass to rows numbered strictly above it.
    ''' </summary>
    Public Sub NapocitajSumarneRiadkyZaokruhlene(Optional VyssieOdRiadku As Decimal = 0)
        ' The strict > leaves the row at VyssieOdRiadku out. When DorovnajHV calls this, that is
        ' the HV row it just set, so its adjusted value is not overwritten.
        If VyssieOdRiadku > 0 Then Vykaz.Riadky.Filter = CriteriaOperator.Parse("Definicia.CisloRiadku > ?", VyssieOdRiadku)
        Dim PocetSpracovat As Integer = Vykaz.Riadky.Count
        RaiseEvent Priebeh($"Nápočet výkazu", String.Empty, PocetSpracovat.ToString, -1, False, False)
        Dim PocetSpracovany As Integer = 0
        Vykaz.Riadky.Sorting = New SortingCollection(New DevExpress.Xpo.SortProperty("Definicia.CisloRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))

        For Each RIADOK As tUctZavRiadok In Vykaz.Riadky
            ' Only sum rows are zeroed. Account rows keep the rounded values set by
            ' NapocitajRiadkyZHK or by the adjustment, and those are the values the totals read.
            If RIADOK.Definicia.SumarnyRiadok Then
                RIADOK.BruttoZaok = 0
                RIADOK.KorekciaZaok = 0
                RIADOK.AktStavZaok = 0
                RIADOK.MinRokZaok = 0
            End If
            For Each Detail As tUctZavDetail In RIADOK.Detaily
                If Not ExtensionsString.IsEmpty(Detail.Definicia.Ucet) Then
                Else
                    Dim PocetRiadkov As IEnumerable(Of tUctZavRiadok) = Riadky.Where(Function(x As tUctZavRiadok) x.Definicia.CisloRiadku >= Detail.Definicia.OdCislaRiadku And x.Definicia.CisloRiadku <= Detail.Definicia.DoCislaRiadku And x.Definicia.Vykaz = RIADOK.Definicia.Vykaz)

                    If RIADOK.Definicia.Vykaz = eUctZavVykaz.Súvaha Then
                        Detail.CiastkaZaok = PocetRiadkov.Sum(Function(x) x.BruttoZaok)
                        DajSumu(Detail.CiastkaZaok, Detail)
                        RIADOK.BruttoZaok += Detail.CiastkaZaok

                        Detail.KorekciaZaok = PocetRiadkov.Sum(Function(x) x.KorekciaZaok)
                        DajSumu(Detail.KorekciaZaok, Detail)
                        RIADOK.KorekciaZaok += Detail.KorekciaZaok
                    Else
                        Detail.CiastkaZaok = PocetRiadkov.Sum(Function(x) x.AktStavZaok)
                        DajSumu(Detail.CiastkaZaok, Detail)
                        RIADOK.AktStavZaok += Detail.CiastkaZaok
                    End If
                    Detail.MinRokZaok = PocetRiadkov.Sum(Function(x) x.MinRokZaok)
                    DajSumu(Detail.MinRokZaok, Detail)
                    RIADOK.MinRokZaok += Detail.MinRokZaok
                End If
            Next
            RIADOK.NettoZaok = RIADOK.BruttoZaok - RIADOK.KorekciaZaok
            PocetSpracovany += 1
            RaiseEvent Priebeh($"Spracovanie zaokrúhlenia {PocetSpracovany}/{PocetSpracovat}", String.Empty, String.Empty, PocetSpracovany, True, False)
        Next
        ' Vykaz.Riadky is shared with every other pass, so the row filter must be cleared before
        ' another method iterates it.
        Vykaz.Riadky.Filter = Nothing
    End Sub

    ''' <summary>
    ''' Recomputes only the previous-year columns, exact and rounded, of range details, walking the
    ''' rows in ascending number like the other passes.
    ''' </summary>
    Public Sub NapocitajSumarneRiadkyMinRok()
        Dim PocetSpracovat As Integer = Riadky.Count
        RaiseEvent Priebeh($"Nápočet výkazu", String.Empty, PocetSpracovat.ToString, -1, False, False)
        Dim PocetSpracovany As Integer = 0

        Vykaz.Riadky.Sorting = New SortingCollection(New DevExpress.Xpo.SortProperty("Definicia.CisloRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))
        For Each RIADOK As tUctZavRiadok In Vykaz.Riadky
            If RIADOK.Definicia.SumarnyRiadok Then
                RIADOK.MinRok = 0
                RIADOK.MinRokZaok = 0
            End If
            For Each Detail As tUctZavDetail In RIADOK.Detaily
                If Not ExtensionsString.IsEmpty(Detail.Definicia.Ucet) Then
                Else
                    Dim PocetRiadkov As IEnumerable(Of tUctZavRiadok) = Riadky.Where(Function(x As tUctZavRiadok) x.Definicia.CisloRiadku >= Detail.Definicia.OdCislaRiadku And x.Definicia.CisloRiadku <= Detail.Definicia.DoCislaRiadku And x.Definicia.Vykaz = RIADOK.Definicia.Vykaz)
                    Detail.MinRok = PocetRiadkov.Sum(Function(x) x.MinRok)
                    DajSumu(Detail.MinRok, Detail)
                    RIADOK.MinRok += Detail.MinRok
                    Detail.MinRokZaok = PocetRiadkov.Sum(Function(x) x.MinRokZaok)
                    DajSumu(Detail.MinRokZaok, Detail)
                    RIADOK.MinRokZaok += Detail.MinRokZaok
                End If
            Next

            PocetSpracovany += 1
            RaiseEvent Priebeh($"Spracovanie minulého roka {PocetSpracovany}/{PocetSpracovat}", String.Empty, String.Empty, PocetSpracovany, True, False)
        Next
    End Sub


    ''' <summary>
    ''' Same rounded re-totalling as NapocitajSumarneRiadkyZaokruhlene, but each sum row first saves
    ''' its current rounded Brutto, Korekcia and AktStav into the *Old fields. This keeps the
    ''' adjusted values next to the ones a plain re-totalling produces. MinRokZaok is not touched.
    ''' </summary>
    Public Sub KontrolaNapocitajSumarneRiadkyZaok()
        Dim PocetSpracovat As Integer = Riadky.Count
        RaiseEvent Priebeh($"Nápočet výkazu", String.Empty, PocetSpracovat.ToString, -1, False, False)

        Dim PocetSpracovany As Integer = 0
        Vykaz.Riadky.Sorting = New SortingCollection(New DevExpress.Xpo.SortProperty("Definicia.CisloRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending))

        For Each RIADOK As tUctZavRiadok In Vykaz.Riadky
            If RIADOK.Definicia.SumarnyRiadok Then
                RIADOK.BruttoZaokOld = RIADOK.BruttoZaok
                RIADOK.KorekciaZaokOld = RIADOK.KorekciaZaok
                RIADOK.AktStavZaokOld = RIADOK.AktStavZaok
                RIADOK.BruttoZaok = 0
                RIADOK.KorekciaZaok = 0
                RIADOK.AktStavZaok = 0

            End If
            For Each Detail As tUctZavDetail In RIADOK.Detaily
                If Not ExtensionsString.IsEmpty(Detail.Definicia.Ucet) Then
                Else
                    Dim PocetRiadkov As IEnumerable(Of tUctZavRiadok) = Riadky.Where(Function(x As tUctZavRiadok) x.Definicia.CisloRiadku >= Detail.Definicia.OdCislaRiadku And x.Definicia.CisloRiadku <= Detail.Definicia.DoCislaRiadku And x.Definicia.Vykaz = RIADOK.Definicia.Vykaz)
                    If RIADOK.Definicia.Vykaz = eUctZavVykaz.Súvaha Then
                        Detail.CiastkaZaok = PocetRiadkov.Sum(Function(x) x.BruttoZaok)
                        DajSumu(Detail.CiastkaZaok, Detail)
                        RIADOK.BruttoZaok += Detail.CiastkaZaok

                        Detail.KorekciaZaok = PocetRiadkov.Sum(Function(x) x.KorekciaZaok)
                        DajSumu(Detail.KorekciaZaok, Detail)
                        RIADOK.KorekciaZaok += Detail.KorekciaZaok
                    Else
                        Detail.CiastkaZaok = PocetRiadkov.Sum(Function(x) x.AktStavZaok)
                        DajSumu(Detail.CiastkaZaok, Detail)
                        RIADOK.AktStavZaok += Detail.CiastkaZaok
                    End If

                End If
            Next

            RIADOK.NettoZaok = RIADOK.BruttoZaok - RIADOK.KorekciaZaok
            PocetSpracovany += 1
            RaiseEvent Priebeh($"Spracovanie minulého roka {PocetSpracovany}/{PocetSpracovat}", String.Empty, String.Empty, PocetSpracovany, True, False)
        Next
    End Sub

    ''' <summary>
    ''' Výsledovka is handled before Súvaha, each only when its rounded HV differs from the rounded
    ''' ledger HV. NaplnHVZaok then copies the adjusted HV rows back onto the report.
    ''' </summary>
    Private Sub DorovnanieZaokruhlenia()
        If Vykaz.HV_HlavnaKnihaZaok <> Vykaz.HV_VysledovkaZaok Then
            DorovnajHV(eUctZavVykaz.Výsledovka, CritHVvysledovka)
        End If
        If Vykaz.HV_HlavnaKnihaZaok <> Vykaz.HV_SuvahaZaok Then
            DorovnajHV(eUctZavVykaz.Súvaha, CritHVsuvaha)
        End If
        NaplnHVZaok()
    End Sub

    ''' <summary>
    ''' For Súvaha the target is a Brutto value, so the row's KorekciaZaok is added to it; that way
    ''' NettoZaok = BruttoZaok - KorekciaZaok equals the ledger HV. Example: ledger 500 and
    ''' KorekciaZaok 20 give a BruttoZaok target of 520 and a NettoZaok of 500. Afterwards only the
    ''' rows above the HV row are re-totalled.
    ''' </summary>
    Private Sub DorovnajHV(ByVal typVykazu As eUctZavVykaz, ByVal crit As CriteriaOperator)
        Dim HVRiadok As tUctZavRiadok
        HVRiadok = Vykaz.Riadky.NajdiObjekt(Of tUctZavRiadok)(crit)
        Dim HVCiastka As Decimal = Vykaz.HV_HlavnaKnihaZaok
        If typVykazu = eUctZavVykaz.Súvaha Then
            HVCiastka = HVCiastka + HVRiadok.KorekciaZaok
        End If
        DorovnajDetaily(typVykazu, HVRiadok, HVCiastka)
        NapocitajSumarneRiadkyZaokruhlene(HVRiadok.Definicia.CisloRiadku)
        RaiseEvent Priebeh("", "", "", -3, False, False)
    End Sub

    ''' <summary>
    ''' Sets the row's rounded value to the target. It then spreads the gap between the target and
    ''' the sum of the row's detail CiastkaZaok over the nonzero details, then passes each detail's
    ''' new value down to the rows in its range. Those rows call back here, so the recursion stops
    ''' only at a row whose details already add up to its target or which has no nonzero detail.
    ''' </summary>
    Private Sub DorovnajDetaily(ByVal TypVykazu As eUctZavVykaz, ByRef riadok As tUctZavRiadok, ByVal hodnota As Decimal)
        If TypVykazu = eUctZavVykaz.Výsledovka Then
            riadok.AktStavZaok = hodnota
        Else
            riadok.BruttoZaok = hodnota
            riadok.NettoZaok = riadok.BruttoZaok - riadok.KorekciaZaok
        End If

        Dim Rozdiel As Decimal
        Dim DetailyHV As New XPCollection(Of tUctZavDetail)(riadok.Detaily)

        Dim DetailyHVCiastky = DetailyHV.Sum(Function(x) x.CiastkaZaok)
        If hodnota <> DetailyHVCiastky Then
            Rozdiel = hodnota - DetailyHVCiastky
            ' This is a deferred LINQ query. Count and each pass enumerate it again, so the order
            ' by absolute RozdielCiastkaZaok is recomputed from the current values on every pass.
            Dim RiadkySerad = DetailyHV.Where(Function(x) Math.Abs(x.CiastkaZaok) > 0).OrderByDescending(Function(x) Math.Abs(x.RozdielCiastkaZaok))
            If RiadkySerad.Count = 0 Then Exit Sub
            AktCyklus = 0
            ' Stops as soon as the gap is used up or after MaxCyklov passes, whichever comes
            ' first. Whatever gap is left stays unspread.
            Do While (Math.Abs(Rozdiel) > 0) And AktCyklus < MaxCyklov
                AktCyklus += 1
                For Each Detail In RiadkySerad
                    Dim RozdielDetail As Decimal = Detail.RozdielCiastkaZaok
                    If TypVykazu = eUctZavVykaz.Súvaha Then
                        Dim rozdr As Decimal
                        Dim rozdo As Decimal
                        Dim CiastkaDetail As Decimal
                        rozdr = RozdielDetail
                        rozdo = Rozdiel
                        CiastkaDetail = Detail.CiastkaZaok
                        ' A property passed ByRef is written back after the call returns, so
                        ' DorovnajPole updates Detail.CiastkaZaok and Rozdiel here. For Súvaha,
                        ' the step is undone and the gap restored when the detail's |KorekciaZaok|
                        ' would then exceed its |CiastkaZaok|.
                        DorovnajPole(Detail.CiastkaZaok, Rozdiel, RozdielDetail)
                        If Math.Abs(Detail.KorekciaZaok) > Math.Abs(Detail.CiastkaZaok) Then
                            Detail.CiastkaZaok = CiastkaDetail
                            Rozdiel = rozdo
                            RozdielDetail = rozdr
                        End If

                    Else
                        DorovnajPole(Detail.CiastkaZaok, Rozdiel, RozdielDetail)
                    End If

                Next
            Loop

            For Each detail In RiadkySerad
                If TypVykazu = eUctZavVykaz.Súvaha Then
                    ' CiastkaZaok already includes the Funkcia multiplier. Multiplying again
                    ' brings it back to the sign of the range rows when Funkcia is 1 or -1.
                    ' Example: a range total of 300 with Funkcia -1 is stored as -300, and -300 *
                    ' -1 = 300 is passed down as the target.
                    DorovnajRiadkyS(detail, detail.CiastkaZaok * detail.Definicia.Funkcia)
                Else
                    DorovnajRiadkyV(detail, detail.CiastkaZaok * detail.Definicia.Funkcia)
                End If
            Next
        End If


    End Sub

    ''' <summary>
    ''' Spreads the gap between the target and the sum of AktStavZaok of the Výsledovka rows in the
    ''' detail's range. Nonzero rows are taken in descending absolute AktStavZaok, then each changed
    ''' row is handed to DorovnajDetaily so the change is carried further down.
    ''' </summary>
    Private Sub DorovnajRiadkyV(ByVal detail As tUctZavDetail, ByVal hodnota As Decimal)
        Dim obsahuje = Function(ByVal x As tUctZavRiadok) As Boolean
                           Return x.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And x.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And x.Definicia.Vykaz = detail.Riadok.Definicia.Vykaz
                       End Function
        Dim Detaily = Riadky.Where(obsahuje)

        Dim DetailyHVCiastky = Detaily.Sum(Function(x) x.AktStavZaok)
        Dim Rozdiel As Decimal
        Dim RiadkySerad As IOrderedEnumerable(Of tUctZavRiadok)
        If hodnota <> DetailyHVCiastky Then
            Rozdiel = hodnota - DetailyHVCiastky
            RiadkySerad = Detaily.Where(Function(x) Math.Abs(x.AktStavZaok) > 0).OrderByDescending(Function(x) Math.Abs(x.AktStavZaok))
            If RiadkySerad.Count = 0 Then Exit Sub
            AktCyklus = 0
            Do While (Math.Abs(Rozdiel) > 0) And AktCyklus < MaxCyklov
                AktCyklus += 1
                For Each Riadok In RiadkySerad
                    ' The step for a row is limited by its own rounding residual. Example with dm
                    ' 0: AktStav 12.6 and AktStavZaok 12 give a residual of 1. A residual of 0
                    ' makes DorovnajPole move the row by exactly 1.
                    Dim RozdielDetail = Round(Riadok.AktStav, Vykaz.dm) - Riadok.AktStavZaok
                    DorovnajPole(Riadok.AktStavZaok, Rozdiel, RozdielDetail)
                Next
            Loop
            For Each riadok In RiadkySerad
                DorovnajDetaily(eUctZavVykaz.Výsledovka, riadok, riadok.AktStavZaok)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same spreading as DorovnajRiadkyV but on BruttoZaok of Súvaha rows. A step is undone when
    ''' |KorekciaZaok| would exceed |BruttoZaok|, and NettoZaok is recomputed after every step so it
    ''' stays BruttoZaok - KorekciaZaok.
    ''' </summary>
    Private Sub DorovnajRiadkyS(ByVal detail As tUctZavDetail, ByVal hodnota As Decimal)
        Dim obsahuje = Function(ByVal x As tUctZavRiadok) As Boolean
                           Return x.Definicia.CisloRiadku >= detail.Definicia.OdCislaRiadku And x.Definicia.CisloRiadku <= detail.Definicia.DoCislaRiadku And x.Definicia.Vykaz = detail.Riadok.Definicia.Vykaz
                       End Function

        Dim Detaily = Riadky.Where(obsahuje)


        Dim DetailyHVCiastky = Detaily.Sum(Function(x) x.BruttoZaok)
        Dim Rozdiel As Decimal
        Dim RiadkySerad As IOrderedEnumerable(Of tUctZavRiadok)
        If hodnota <> DetailyHVCiastky Then
            Rozdiel = hodnota - DetailyHVCiastky
            RiadkySerad = Detaily.Where(Function(x) Math.Abs(x.BruttoZaok) > 0).OrderByDescending(Function(x) Math.Abs(x.BruttoZaok))
            If RiadkySerad.Count = 0 Then Exit Sub
            AktCyklus = 0
            Do While (Math.Abs(Rozdiel) > 0) And AktCyklus < MaxCyklov
                AktCyklus += 1
                For Each Riadok In RiadkySerad
                    Dim RozdielDetail = Round(Riadok.Brutto, Vykaz.dm) - Riadok.BruttoZaok
                    Dim rozdr As Decimal = RozdielDetail
                    Dim rozdo As Decimal = Rozdiel
                    Dim BruttoZaok As Decimal = Riadok.BruttoZaok

                    DorovnajPole(Riadok.BruttoZaok, Rozdiel, RozdielDetail)
                    If Math.Abs(Riadok.KorekciaZaok) > Math.Abs(Riadok.BruttoZaok) Then
                        Riadok.BruttoZaok = BruttoZaok
                        Rozdiel = rozdo
                        RozdielDetail = rozdr
                    End If
                    Riadok.NettoZaok = Riadok.BruttoZaok - Riadok.KorekciaZaok


                Next
            Loop
            For Each riadok In RiadkySerad
                DorovnajDetaily(eUctZavVykaz.Súvaha, riadok, riadok.BruttoZaok)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Moves PoleZaok in the direction of dorovnat's sign and reduces dorovnat by the same amount.
    ''' The step is min(|dorovnat|, |rozdiel|), or exactly 1 when rozdiel is 0; the sign of rozdiel
    ''' is ignored, and a zero dorovnat changes nothing. Examples: dorovnat 3 and rozdiel -2 add 2
    ''' and leave 1; dorovnat 0.5 and rozdiel 0 add 1 and leave -0.5.
    ''' </summary>
    Private Sub DorovnajPole(ByRef PoleZaok As Decimal, ByRef dorovnat As Decimal, ByVal rozdiel As Decimal)
        Dim AbsDorovnat As Decimal = Math.Abs(dorovnat)
        Dim AbsRozdiel As Decimal = Math.Abs(rozdiel)

        If dorovnat > 0 Then
            If rozdiel = 0 Then
                PoleZaok = PoleZaok + 1
                dorovnat = dorovnat - 1
                Exit Sub
            ElseIf AbsDorovnat >= AbsRozdiel Then
                PoleZaok = PoleZaok + AbsRozdiel
                dorovnat = dorovnat - AbsRozdiel
            ElseIf AbsDorovnat < AbsRozdiel Then
                PoleZaok = PoleZaok + AbsDorovnat
                dorovnat = 0
            End If
        ElseIf dorovnat < 0 Then
            If rozdiel = 0 Then
                PoleZaok = PoleZaok - 1
                dorovnat = dorovnat + 1
            ElseIf AbsDorovnat >= AbsRozdiel Then
                PoleZaok = PoleZaok - AbsRozdiel
                dorovnat = dorovnat + AbsRozdiel
            ElseIf AbsDorovnat < AbsRozdiel Then
                PoleZaok = PoleZaok - AbsDorovnat
                dorovnat = 0
            End If
        End If
    End Sub


    ''' <summary>
    ''' AkJeZáporné keeps only values of 0 or below and AkJeKladné only values of 0 or above; other
    ''' settings keep any value. The result is then multiplied by Funkcia. Example: AkJeZáporné
    ''' turns 150 into 0, while -150 with Funkcia -1 becomes 150.
    ''' </summary>
    Private Sub DajSumu(ByRef ciastka As Decimal, ByVal Detail As tUctZavDetail)
        Select Case Detail.Definicia.Uplatnit
            Case eUplatnitPodlaZnamienka.AkJeZáporné
                If ciastka > 0 Then ciastka = 0
            Case eUplatnitPodlaZnamienka.AkJeKladné
                If ciastka < 0 Then ciastka = 0
            Case Else

        End Select
        ciastka = ciastka * Detail.Definicia.Funkcia
    End Sub

    ''' <summary>
    ''' CiastkaZHlKnihy keeps the raw ledger balance before the sign rule. For Súvaha only the
    ''' Brutto and Korekcia columns receive the amount, and a detail with any other Stlpec changes
    ''' no row value.
    ''' </summary>
    Private Sub NaplnRiadokAktRok(ByRef Riadok As tUctZavRiadok, ByRef Detail As tUctZavDetail)
        Dim CiastkaHV As Decimal
        CiastkaHV = DajStavHK(uow, Detail.Definicia.Ucet, Detail.Definicia.HS)
        Detail.CiastkaZHlKnihy = CiastkaHV
        Select Case Detail.Definicia.Uplatnit
            Case eUplatnitPodlaZnamienka.AkJeZáporné
                If CiastkaHV > 0 Then CiastkaHV = 0
            Case eUplatnitPodlaZnamienka.AkJeKladné
                If CiastkaHV < 0 Then CiastkaHV = 0
            Case Else

        End Select
        Detail.Ciastka = CiastkaHV * Detail.Definicia.Funkcia

        If Riadok.Definicia.Vykaz = eUctZavVykaz.Súvaha Then
            If Detail.Definicia.Stlpec = eUctZavStlpec.Brutto Then
                Riadok.Brutto += Detail.Ciastka
            ElseIf Detail.Definicia.Stlpec = eUctZavStlpec.Korekcia Then
                Riadok.Korekcia += Detail.Ciastka
            End If
        Else
            Riadok.AktStav += Detail.Ciastka
        End If
    End Sub

    ''' <summary>
    ''' Mirrors NaplnRiadokAktRok against the previous-year unit of work. Súvaha amounts are kept
    ''' apart as MinRokBrutto and MinRokKorekcia until NapocitajRiadkyZHK combines them into MinRok.
    ''' </summary>
    Private Sub NaplnRiadokMinRok(ByRef Riadok As tUctZavRiadok, ByRef Detail As tUctZavDetail)
        Dim CiastkaHV As Decimal
        CiastkaHV = DajStavHK(UowMinRok, Detail.Definicia.Ucet, Detail.Definicia.HS)
        Select Case Detail.Definicia.Uplatnit
            Case eUplatnitPodlaZnamienka.AkJeZáporné
                If CiastkaHV > 0 Then CiastkaHV = 0
            Case eUplatnitPodlaZnamienka.AkJeKladné
                If CiastkaHV < 0 Then CiastkaHV = 0
            Case Else

        End Select
        Detail.MinRok = CiastkaHV * Detail.Definicia.Funkcia

        If Riadok.Definicia.Vykaz = eUctZavVykaz.Súvaha Then
            If Detail.Definicia.Stlpec = eUctZavStlpec.Brutto Then
                Riadok.MinRokBrutto += Detail.MinRok
            ElseIf Detail.Definicia.Stlpec = eUctZavStlpec.Korekcia Then
                Riadok.MinRokKorekcia += Detail.MinRok
            End If
        Else
            Riadok.MinRok += Detail.MinRok
        End If
    End Sub

    ''' <summary>
    ''' ZoznamHS is split on commas without trimming. Each item becomes one "HS.Oid = ?" condition,
    ''' and the conditions are joined with OR and appended to the query. Example: "1,2" keeps
    ''' records whose HS.Oid matches either item.
    ''' </summary>
    Private Function DoplnHsWhere(ByVal query As IQueryable(Of tHlavnaKniha)) As IQueryable(Of tHlavnaKniha)
        Dim result As IQueryable = query
        Dim converter As New DevExpress.Data.Linq.CriteriaToExpressionConverter
        Dim criteria As CriteriaOperator = Nothing
        Dim listHS = Vykaz.ZoznamHS.Split(","c)
        For Each s In listHS
            criteria = CriteriaOperator.Or(criteria, CriteriaOperator.Parse("HS.Oid = ?", s))
        Next
        result = DevExpress.Data.Linq.Helpers.CriteriaToQueryableExtender.AppendWhere(query, converter, criteria)
        Return result
    End Function

    ''' <summary>
    ''' nacita zostatok H.knihy pre ucet - z danymi filtrami uctovnej zavierky
    ''' </summary>
    Private Function DajStavHK(luow As UnitOfWorkEcoSun, ucet As String, HS As tHS) As Decimal
        ' The account test is a prefix match, so "71" also matches 710 and 7101. The HS argument
        ' and the report's ZoznamHS narrow the records further, and both filters can apply
        ' together.
        Dim query = From qdoklady In New XPQuery(Of tHlavnaKniha)(luow) Select qdoklady
        query = query.Where(Function(hk) hk.Ucet.Ucet.StartsWith(ucet))
        If HS IsNot Nothing Then
            query = query.Where(Function(hk) hk.HS.Oid = HS.Oid)
        End If

        If Not ExtensionsString.IsEmpty(Vykaz.ZoznamHS) Then query = DoplnHsWhere(query)
        ' The column name is built from the period as two digits. Example: ObdobieDo 6 sums column
        ' OkStav06.
        Dim obdobieString As String = "OkStav" & Vykaz.ObdobieDo.ToString("D2")
        Dim Hodnota As Decimal
        ' Only a Výsledovka-type report starting after period 1 uses the difference of two
        ' columns. Example: ObdobieOd 4 and ObdobieDo 6 give Sum(OkStav06) - Sum(OkStav03); every
        ' other case uses the column for ObdobieDo alone.
        If Vykaz.TypVykazu = eUctZavTyp.Výsledovka And Vykaz.ObdobieOd > 1 Then
            Dim obdobieStringOd As String = "OkStav" & (Vykaz.ObdobieOd - 1).ToString("D2")
            Hodnota = CType(query.Aggregate("Sum", obdobieString), Decimal) - CType(query.Aggregate("Sum", obdobieStringOd), Decimal)
        Else
            Hodnota = CType(query.Aggregate("Sum", obdobieString), Decimal)
        End If
        Return Hodnota
    End Function


    ''' <summary>
    ''' Existing rows mark their definitions as Pouzity. Any definition still unmarked then gets a
    ''' recycled or new row, so after this loop each definition in Vykaz.Definicia.Riadky that
    ''' started unmarked has a row.
    ''' </summary>
    Private Sub VytvorRiadkyVykazu()
        For Each RIADOK As tUctZavRiadok In Vykaz.Riadky
            RIADOK.Definicia.Pouzity = True
            RIADOK.Brutto = 0
            RIADOK.Korekcia = 0
            RIADOK.Netto = 0
            ' Without a previous year, MinRok of non-sum rows keeps its stored value, because
            ' NapocitajRiadkyZHK will not recompute it.
            If ExistujeMinulyRok = True Or RIADOK.Definicia.SumarnyRiadok = True Then
                RIADOK.MinRok = 0
            End If
            RIADOK.AktStav = 0
            RIADOK.Obrat = 0
        Next

        For Each DEFINICIARiadku As tUctZavDefiniciaRiadok In Vykaz.Definicia.Riadky
            If DEFINICIARiadku.Pouzity = False Then
                Dim Riadok As tUctZavRiadok = DirectCast(Vykaz.Riadky.DajRecyklovanyAleboNovy(Nothing), tUctZavRiadok)
                Riadok.Definicia = DEFINICIARiadku
                Vykaz.Riadky.Add(Riadok)
                DEFINICIARiadku.Pouzity = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Works like VytvorRiadkyVykazu one level down. Existing details are reset and mark their
    ''' definitions, then each unmarked detail definition of the row gets a recycled or new detail,
    ''' before any ledger value is added.
    ''' </summary>
    Private Sub VytvorDetailyRiadku(ByVal Riadok As tUctZavRiadok)
        For Each Detail As tUctZavDetail In Riadok.Detaily
            Detail.Definicia.Pouzity = True
            Detail.Ciastka = 0
            Detail.MinRok = 0
        Next
        For Each DEFINICIADetailu As tUctZavDefiniciaDetail In Riadok.Definicia.Detaily
            If DEFINICIADetailu.Pouzity = False Then

                Dim Detail As tUctZavDetail = DirectCast(Riadok.Detaily.DajRecyklovanyAleboNovy(Nothing), tUctZavDetail)
                Detail.Definicia = DEFINICIADetailu
                Riadok.Detaily.Add(Detail)
                DEFINICIADetailu.Pouzity = True
            End If
        Next
    End Sub
End Class

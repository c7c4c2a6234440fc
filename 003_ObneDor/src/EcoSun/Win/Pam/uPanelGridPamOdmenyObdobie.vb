' Turns a selected reward-period record from the grid into per-employment reward items, and then
' into payroll deviation records. One toolbar handler picks one of three generators from the
' record's reward type; two of them total payroll calculation items per employment relationship
' over the record's month range, and the third reads quarterly averages instead. Each generator
' finds or creates one reward item per employment and record, fills it, and commits the shared
' unit of work once at the end. The second handler needs those items to exist already; it copies
' each amount into a deviation record.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win.Info
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.Docs


#Disable Warning RS1030
Namespace EcoSun.Win.Pam
Public Class uPanelGridPamOdmenyObdobie

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Per-employment totals built by the LINQ grouping: ZakladnaMzda sums code M129, MzdaZaNacas
    ''' sums code M2_149, and Premie is filled only by the percentage generator, so it stays 0 in
    ''' GenerovanieOdmeny.
    ''' </summary>
    Private Class NapocetPoloziek
        Public PracovnyPomer As Data.tPamPracovnyPomer
        Public ZakladnaMzda As Decimal
        Public MzdaZaNacas As Decimal
        Public Premie As Decimal
    End Class

    ''' <summary>
    ''' Needs a non-empty grid and a selection before it dispatches, so the generators can assume
    ''' they receive a record.
    ''' </summary>
    Private Sub BarButtonItemVypocetOdmien_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVypocetOdmien.ItemClick
        If GridView.DataRowCount = 0 Then
            Info.Vystraha("Tabuľka neobsahuje žiadne záznamy!")
            Exit Sub
        End If

        If GridView.SelectedRowsCount = 0 Then
            Info.Vystraha("Kliknite na záznam v tabuľke, pre ktorý sa majú načítať údaje!")
            Exit Sub
        End If

        ' Only the first selected row is processed, even when several rows are selected.
        Dim lAktualnyZaznam As Data.tPamObdobiePreOdmeny = GridView.GetRow(GridView.GetSelectedRows()(0))

        ' Reward types not listed here fall through, and nothing is generated or committed.
        Select Case lAktualnyZaznam.TypGenerovanejOdmeny
            Case enumTypGenerovanejOdmeny.Odmena
                GenerovanieOdmeny(lAktualnyZaznam)

            Case enumTypGenerovanejOdmeny.StrNastyPlatVianocny
                GenerovanieStrnastyPlat(lAktualnyZaznam)

            Case enumTypGenerovanejOdmeny.OdmenaPercento
                GenerovanieOdmenyPercento(lAktualnyZaznam)

        End Select
    End Sub

    ''' <summary>
    ''' Reward as a fixed percentage of the record: base pay, plus overtime when ZapocitatNadcas is
    ''' set, plus bonuses when PremieDruh is filled, times PercentoOdmeny.
    ''' </summary>
    Private Sub GenerovanieOdmenyPercento(lAktualnyZaznam As Data.tPamObdobiePreOdmeny)
        Dim lNapocetPoloziek As List(Of NapocetPoloziek)

        Dim lPolMzdyVypocet As XPQuery(Of Data.tPamMzdyVypocetPolozky) = New XPQuery(Of Data.tPamMzdyVypocetPolozky)(Uow)
        ' ToList brings the matching rows into memory, so the grouping and the per-code sums below
        ' run in LINQ to Objects rather than in the database query.
        Dim lPolMzdyVypocetGroup = (From pol In lPolMzdyVypocet Where pol.Mesiac >= lAktualnyZaznam.MesiacOd AndAlso pol.Mesiac <= lAktualnyZaznam.MesiacDo Select pol.PracovnyPomer, pol.MzdovaPolozka, pol.Ciastka).ToList

        ' PremieDruh is matched as a pipe-delimited list with pipes at both ends; for example
        ' "|M200|M210|" counts items coded M200 or M210, but "M200|M210" would never match the
        ' first code.
        lNapocetPoloziek = (From lPol In lPolMzdyVypocetGroup Group By PracovnyPomer = lPol.PracovnyPomer Into g = Group Select New NapocetPoloziek With
                            {.PracovnyPomer = PracovnyPomer, .ZakladnaMzda = (From pol In g Where pol.MzdovaPolozka.Kod = "M129" AndAlso pol.Ciastka <> 0 Select pol.Ciastka).Sum, .MzdaZaNacas = (From pol In g Where pol.MzdovaPolozka.Kod = "M2_149" AndAlso pol.Ciastka <> 0 Select pol.Ciastka).Sum, .Premie = (From pol In g Where lAktualnyZaznam.PremieDruh IsNot Nothing AndAlso lAktualnyZaznam.PremieDruh.Contains("|" & pol.MzdovaPolozka.Kod & "|") AndAlso pol.Ciastka <> 0 Select pol.Ciastka).Sum}).ToList

        If lNapocetPoloziek.Count > 0 Then
            Dim lOdmenaPol As Data.tPamOdmenyPolozky = Nothing
            Dim lUvazok As Decimal = 0
            Dim lKorekciaPocetOdpraHod As Integer = 0

            For i As Integer = 0 To lNapocetPoloziek.Count - 1
                ' Employment relationships that ended before the first day of the current
                ' application period are left out and get no new or updated item.
                If lNapocetPoloziek(i).PracovnyPomer.Koniec <> Nothing AndAlso lNapocetPoloziek(i).PracovnyPomer.Koniec < New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, Uow.AplikaciaData.ROT.Obdobie, 1) Then Continue For
                'premenna, do ktorej napocitavam
                lUvazok = 0
                lKorekciaPocetOdpraHod = 0
                ' The reward base is rebuilt from zero for each employment; a base of zero or less
                ' skips the employment, so its existing item, if any, stays as it was.
                lUvazok = lNapocetPoloziek(i).ZakladnaMzda
                If lAktualnyZaznam.ZapocitatNadcas Then lUvazok += lNapocetPoloziek(i).MzdaZaNacas
                If Not String.IsNullOrEmpty(lAktualnyZaznam.PremieDruh) Then lUvazok += lNapocetPoloziek(i).Premie
                'ak získam 0 tak nebudem generovat
                If lUvazok <= 0 Then Continue For
                ' DateDiff by month ignores the day; a start on 15 Mar 2021 and a period starting
                ' 1 Jun 2023 give 2×12 + 3 = 27 months.
                lKorekciaPocetOdpraHod = DateDiff(DateInterval.Month, lNapocetPoloziek(i).PracovnyPomer.Zaciatok, New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, Uow.AplikaciaData.ROT.Obdobie, 1))

                ' Lookup keyed by employment and period record, so running the calculation again
                ' overwrites the earlier item instead of adding a duplicate.
                lOdmenaPol = Uow.FindObject(GetType(Data.tPamOdmenyPolozky), CriteriaOperator.Parse($"{NameOf(tPamOdmenyPolozky.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamOdmenyPolozky.ObdobiePreOdmeny)}.{NameOf(tPamObdobiePreOdmeny.Oid)}=?", lNapocetPoloziek(i).PracovnyPomer.Oid, lAktualnyZaznam.Oid))

                If lOdmenaPol Is Nothing Then
                    lOdmenaPol = New Data.tPamOdmenyPolozky(Uow) With {.PracPomer = lNapocetPoloziek(i).PracovnyPomer, .UzGenerovanaOdch = False}
                    lAktualnyZaznam.PolozkyOdmeny.Add(lOdmenaPol)
                End If

                lOdmenaPol.PercentoOdmeny = lAktualnyZaznam.PercentoOdmeny
                lOdmenaPol.ZakladnaMzda = lNapocetPoloziek(i).ZakladnaMzda
                lOdmenaPol.MzdaZaNadcas = lNapocetPoloziek(i).MzdaZaNacas
                lOdmenaPol.Premie = lNapocetPoloziek(i).Premie

                lOdmenaPol.PocetOdprMes = lKorekciaPocetOdpraHod

                ' The numeric value of AkoZaokruhlit is the number of decimal places; for example
                ' a base of 1 200 at 15 % gives 180, with midpoints rounded away from zero.
                lOdmenaPol.CiastkaOdmeny = Math.Round((lUvazok * lAktualnyZaznam.PercentoOdmeny) / 100, lAktualnyZaznam.AkoZaokruhlit, MidpointRounding.AwayFromZero)

            Next

            ' One commit saves every item created or changed in the loop; nothing is saved when
            ' the grouping returned no employments.
            Uow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Fixed-formula payment for employments of type ZEC that were still active on 1 November of
    ''' the application year.
    ''' </summary>
    Private Sub GenerovanieStrnastyPlat(lAktualnyZaznam As Data.tPamObdobiePreOdmeny)

        Dim lOdmenaPol As Data.tPamOdmenyPolozky = Nothing
        Dim lPriemer As Decimal = 0
        Dim lKorekciaPocetOdpraMes As Integer = 0

        Dim lMzdoveVypocetPol As Data.tPamMzdyVypocetPolozky = Nothing

        ' Koniec on or after 1 November, or empty, keeps the employment; the SP employee type must
        ' equal "ZEC".
        Dim lPPSp As New XPCollectionSun(Of Data.tPamPracovnyPomer)(Uow, CriteriaOperator.Parse($"({NameOf(tPamPracovnyPomer.Koniec)}>=? Or IsNull({NameOf(tPamPracovnyPomer.Koniec)})) And {NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParametre.DruhRLFO)}.{NameOf(tcisDruhRLFO.TypZamestnancaSP)}=?", New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, 11, 1), "ZEC"))


        If lPPSp.Count > 0 Then
            For Each lPP As Data.tPamPracovnyPomer In lPPSp
                ' Uses the quarter-4 average that is not a quarterly-reward average; without one,
                ' or with a zero average, the employment is skipped.
                Dim lPriemerPpu = Uow.FindObject(Of Data.tPamPriemeryNaNahradu)(CriteriaOperator.Parse($"{NameOf(tPamPriemeryNaNahradu.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamPriemeryNaNahradu.Rok)}=? And {NameOf(tPamPriemeryNaNahradu.Kvartal)}=? And {NameOf(tPamPriemeryNaNahradu.KvartalnaOdmena)}=?", lPP.Oid, Uow.AplikaciaData.ROT.AppRok.Rok, 4, 0))
                If lPriemerPpu Is Nothing Then Continue For
                If lPriemerPpu.Priemer = 0 Then Continue For
                ' Counts months to 30 November by calendar month only; a start on 15 Dec 2019 with
                ' year 2023 gives 4×12 − 1 = 47, below the 48-month minimum, so the employment is
                ' skipped.
                lKorekciaPocetOdpraMes = DateDiff(DateInterval.Month, lPP.Zaciatok, New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, 11, 30))
                If lKorekciaPocetOdpraMes < 48 Then Continue For

                ' Only checks that an M3_173 payroll item exists for the employment in any month;
                ' its amount is not used.
                lMzdoveVypocetPol = Uow.FindObject(Of Data.tPamMzdyVypocetPolozky)(CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?", lPP.Oid, "M3_173"))
                If lMzdoveVypocetPol Is Nothing Then Continue For

                lOdmenaPol = Uow.FindObject(GetType(Data.tPamOdmenyPolozky), CriteriaOperator.Parse($"{NameOf(tPamOdmenyPolozky.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamOdmenyPolozky.ObdobiePreOdmeny)}.{NameOf(tPamObdobiePreOdmeny.Oid)}=?", lPP.Oid, lAktualnyZaznam.Oid))
                If lOdmenaPol Is Nothing Then
                    lOdmenaPol = New Data.tPamOdmenyPolozky(Uow) With {.PracPomer = lPP, .UzGenerovanaOdch = False}
                    lAktualnyZaznam.PolozkyOdmeny.Add(lOdmenaPol)
                End If

                lOdmenaPol.PocetOdprMes = lKorekciaPocetOdpraMes

                ' Amount = 4.348 × weekly hours × average; for 37.5 hours and an average of 10
                ' that is 1 630.5. For Hore, 0.00499999 is added before rounding, so at two
                ' decimals 1 630.501 becomes 1 630.51 instead of 1 630.50.
                Select Case lAktualnyZaznam.AkoZaokruhlit
                    Case AkoZaokruhlitOdmeny.Hore
                        lOdmenaPol.CiastkaOdmeny = CType(Math.Round(CDbl((4.348D * lPP.Parametre.UvazokHodin) * lPriemerPpu.Priemer) + 0.00499999, lAktualnyZaznam.AkoZaokruhlit, MidpointRounding.AwayFromZero), Decimal)
                    Case Else
                        lOdmenaPol.CiastkaOdmeny = Math.Round((4.348D * lPP.Parametre.UvazokHodin) * lPriemerPpu.Priemer, lAktualnyZaznam.AkoZaokruhlit, MidpointRounding.AwayFromZero)
                End Select

                lOdmenaPol.PriemerPPU = lPriemerPpu.Priemer
            Next

            Uow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Reward from each employment's own percentage M1_090, scaled by the record's plan-fulfilment
    ''' percentage PlneniePlanu; no end-date filter is applied here.
    ''' </summary>
    Private Sub GenerovanieOdmeny(lAktualnyZaznam As Data.tPamObdobiePreOdmeny)
        Dim lNapocetPoloziek As List(Of NapocetPoloziek)

        Dim lPolMzdyVypocet As XPQuery(Of Data.tPamMzdyVypocetPolozky) = New XPQuery(Of Data.tPamMzdyVypocetPolozky)(Uow)
        Dim lPolMzdyVypocetGroup = (From pol In lPolMzdyVypocet Where pol.Mesiac >= lAktualnyZaznam.MesiacOd AndAlso pol.Mesiac <= lAktualnyZaznam.MesiacDo Select pol.PracovnyPomer, pol.MzdovaPolozka, pol.Ciastka).ToList

        lNapocetPoloziek = (From lPol In lPolMzdyVypocetGroup Group By PracovnyPomer = lPol.PracovnyPomer Into g = Group Select New NapocetPoloziek With
                {.PracovnyPomer = PracovnyPomer, .ZakladnaMzda = (From pol In g Where pol.MzdovaPolozka.Kod = "M129" AndAlso pol.Ciastka <> 0 Select pol.Ciastka).Sum, .MzdaZaNacas = (From pol In g Where pol.MzdovaPolozka.Kod = "M2_149" AndAlso pol.Ciastka <> 0 Select pol.Ciastka).Sum}).ToList

        If lNapocetPoloziek.Count > 0 Then
            Dim lOdmenaPol As Data.tPamOdmenyPolozky = Nothing
            Dim lUvazok As Decimal = 0

            For i As Integer = 0 To lNapocetPoloziek.Count - 1
                ' Employments with no percentage or no base pay in the range get no item, and
                ' their earlier items are not touched.
                If lNapocetPoloziek(i).PracovnyPomer.Parametre.M1_090 = 0 Then Continue For
                If lNapocetPoloziek(i).ZakladnaMzda = 0 Then Continue For

                lOdmenaPol = Uow.FindObject(GetType(Data.tPamOdmenyPolozky), CriteriaOperator.Parse($"{NameOf(tPamOdmenyPolozky.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamOdmenyPolozky.ObdobiePreOdmeny)}.{NameOf(tPamObdobiePreOdmeny.Oid)}=?", lNapocetPoloziek(i).PracovnyPomer.Oid, lAktualnyZaznam.Oid))
                If lOdmenaPol Is Nothing Then
                    lOdmenaPol = New Data.tPamOdmenyPolozky(Uow) With {.PracPomer = lNapocetPoloziek(i).PracovnyPomer, .UzGenerovanaOdch = False}
                    lAktualnyZaznam.PolozkyOdmeny.Add(lOdmenaPol)
                End If
                lUvazok = 0
                lOdmenaPol.PercentoOdmeny = lNapocetPoloziek(i).PracovnyPomer.Parametre.M1_090
                lOdmenaPol.PercentoOdmenyPenenie = lAktualnyZaznam.PlneniePlanu
                lOdmenaPol.ZakladnaMzda = lNapocetPoloziek(i).ZakladnaMzda
                lUvazok = lOdmenaPol.ZakladnaMzda
                lOdmenaPol.MzdaZaNadcas = lNapocetPoloziek(i).MzdaZaNacas
                If lAktualnyZaznam.ZapocitatNadcas Then lUvazok += lOdmenaPol.MzdaZaNadcas
                ' Two percentages are applied in turn; a base of 1 000 at 20 % with 90 %
                ' fulfilment gives 1 000 × 20 / 100 = 200, then 200 × 90 / 100 = 180.
                lOdmenaPol.CiastkaOdmeny = Math.Round((((lUvazok * lOdmenaPol.PercentoOdmeny / 100) * lOdmenaPol.PercentoOdmenyPenenie) / 100), lAktualnyZaznam.AkoZaokruhlit, MidpointRounding.AwayFromZero)
            Next

            Uow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Writes the computed reward amounts as payroll deviations for the record's month; the checks
    ''' below stop it when there is nothing valid to write.
    ''' </summary>
    Private Sub BarButtonItemGenerOdchylky_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerOdchylky.ItemClick
        If GridView.DataRowCount = 0 Then
            Info.Vystraha("Tabuľka neobsahuje žiadne záznamy!")
            Exit Sub
        End If

        If GridView.SelectedRowsCount = 0 Then
            Info.Vystraha("Kliknite na záznam v tabuľke, pre ktorý sa majú načítať údaje!")
            Exit Sub
        End If

        Dim lAktualnyZaznam As Data.tPamObdobiePreOdmeny = GridView.GetRow(GridView.GetSelectedRows()(0))

        If lAktualnyZaznam Is Nothing Then
            Info.Vystraha("Chyba generovania", "Nevybratý záznam pre generovanie!")
            Exit Sub
        End If
        ' The record's year must match the application year, because each new deviation takes its
        ' year from the record.
        If lAktualnyZaznam.Rok <> Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger Then
            Info.Vystraha("Generujete odchýlky z iného kalendárneho roku.", "Nastavte sa na príslušný záznam, poprípade vytvornte nový záznam!")
            Exit Sub
        End If

        ' Items come only from the reward calculation, so an empty list means that step has not
        ' been run for this record.
        If lAktualnyZaznam.PolozkyOdmeny.Count = 0 Then
            Info.Vystraha("Nebola spustená funkcia 'Výpočet odmien'")
            Exit Sub
        End If

        Dim lPamOdchylka As Data.tPamOdchylky = Nothing

        Info.Cakaj(True, "Pracujem")
        For Each lPolozka As Data.tPamOdmenyPolozky In lAktualnyZaznam.PolozkyOdmeny

            ' A match on employment, deviation type, generated entry mode and month is reused, so
            ' generating again updates the existing deviations instead of duplicating them.
            lPamOdchylka = Uow.FindObject(Of Data.tPamOdchylky)(CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}=? And {NameOf(tPamOdchylky.Odchylka)}=? And {NameOf(tPamOdchylky.SposobZadania)}=? And {NameOf(tPamOdchylky.Mesiac)}=?", lPolozka.PracPomer.Oid, lAktualnyZaznam.Odchylka.Oid, enumSposobZadania.GeneroveneOdVypoctuOdmien, lAktualnyZaznam.Mesiac))
            If lPamOdchylka Is Nothing Then lPamOdchylka = New Data.tPamOdchylky(Uow) With {.Mesiac = lAktualnyZaznam.Mesiac, .Rok = lAktualnyZaznam.Rok, .PracPomer = lPolozka.PracPomer, .SposobZadania = enumSposobZadania.GeneroveneOdVypoctuOdmien, .Odchylka = lAktualnyZaznam.Odchylka, .GenerovanaProgramom = True}

            ' Hodnota1 carries the employee's reward amount, while Hodnota2 is the same value from
            ' the record for every employee.
            lPamOdchylka.Hodnota1 = lPolozka.CiastkaOdmeny
            lPamOdchylka.Hodnota2 = lAktualnyZaznam.Hodnota2

        Next
        ' A single commit saves all deviations; the wait indicator is switched off only after the
        ' commit.
        Uow.CommitChanges()
        Info.Cakaj(False, "Pracujem")
    End Sub
End Class
End Namespace
#Enable Warning RS1030

' Builds and settles a monthly working-time account for each employment relation during payroll,
' and checks a minimum health-insurance contribution per employee. KontoPracovnehoCasu turns the
' month's deviation records with codes 701, 711 and 712 into day-by-day account records in
' EditUOW. Each record carries a running cumulative balance, and the last date and totals are left
' in shared fields. VyrovnanieKontaPracovnehoCasu relies on that date (lPoslednyDatumKPC), so it
' belongs after KontoPracovnehoCasu for the same relation and month. It pays out code 713
' deviations into wage items and writes a closing account record. DajHodnotuKontaCasu supplies the
' hourly value, floored by MinimalnaHodinovaSadzbaStupenRezim, and KontrolaMinimalnehoVZpreZP tops
' up the first qualifying relation in DictPamMzdyVypocet when contributions fall short.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable


    ''' <summary>
    ''' The second index is the day of the month: KontoPracovnehoCasu reads PamCas(0)(day) as the
    ''' planned hours for that day, so each inner array must reach at least the month's last day.
    ''' </summary>
    Public PamCas()() As Decimal 'prve pole Typ 0-planovany pracovny cas, 1-planovany pracovny cas do valkovej d. 2-odpracovane hodiny, 3-cerpanie+sviatky, 4-cerpanie+navyk, 5-cerpanie+pn, 6-cerpanie+lo, 7-priplatok za návštevy, 8-priplatok r.L500 §, 9-náhradný vzor, 10-dni PN za 3 dodatočné dni, 11-základný fond rok pred 2023

    'params

    Private Sub VyrovnanieKontaPracovnehoCasu(lPracPomerOid As Guid)
        '-----------------------------------
        Dim PracPomer As tPamPracovnyPomer
        '-----------------------------------
        PracPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(XPObjectBase.Oid)), lPracPomerOid))
        '-----------------------------------
        If PracPomer.SledovatKontoPracCasu = False Then Exit Sub
        '-----------------------------------
        Dim Filter As CriteriaOperator
        ' Reused twice: first for the month's 713 deviations, then for all account agreements of
        ' the relation.
        Dim Collection As XPCollectionSun
        Dim KonecMesiac As Date
        '-----------------------------------
        KonecMesiac = New Date(Rok, Mesiac, 1)
        ' First day of the next month, used as an exclusive upper bound so every record dated
        ' within the current month counts.
        KonecMesiac = KonecMesiac.AddMonths(1)
        '-----------------------------------
        Filter = CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}.{4}=?", NameOf(tPamOdchylky.PracPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamOdchylky.Mesiac), NameOf(tPamOdchylky.Odchylka), NameOf(tDefiniciaMzdovaPolozka.Kod)), PracPomer.Oid, Mesiac, "713")
        Collection = New XPCollectionSun(EditUOW, GetType(tPamOdchylky), Filter, New SortProperty() {})
        '-----------------------------------
        If Collection.Count > 0 Then
            '-----------------------------------
            Dim Kumulativne_Hodiny As Decimal
            Dim Kumulativne_Ciastka As Decimal
            Dim KontoPracCasu As tPamKontoPracCasu
            Dim MzdovePolozky_List As List(Of PamMzdyVypocetPolozky)
            Dim MzdovePolozky_KontoPracCasu_Hodiny As tDefiniciaMzdovaPolozka
            Dim MzdovePolozky_KontoPracCasu_Ciastka As tDefiniciaMzdovaPolozka
            Dim PamMzdyVypoce As PamMzdyVypocet
            Dim KontoPCDatum As Date
            Dim KontoPracCasu_Hodiny As Decimal
            Dim KontoPracCasu_Ciastka As Decimal
            '-----------------------------------
            KontoPracCasu = Nothing
            '-----------------------------------
            If lPoslednyDatumKPC = Nothing Then
                ' With no date left by KontoPracovnehoCasu, the latest account record dated before
                ' the next month is used; if none exists there is nothing to settle and the method
                ' returns.
                KontoPCDatum = CDate(EditUOW.Evaluate(GetType(tPamKontoPracCasu), CriteriaOperator.Parse(String.Format("Max({0})", NameOf(tPamKontoPracCasu.Datum))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}<?", NameOf(tPamKontoPracCasu.PracovnyPomer), NameOf(XPObjectBase.Oid), NameOf(tPamKontoPracCasu.Datum)), PracPomer.Oid, KonecMesiac)))
                If KontoPCDatum > Nothing Then
                    KontoPracCasu = CType(EditUOW.FindObject(GetType(tPamKontoPracCasu), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", NameOf(tPamKontoPracCasu.PracovnyPomer), NameOf(XPObjectBase.Oid), NameOf(tPamKontoPracCasu.Datum)), PracPomer.Oid, KontoPCDatum)), tPamKontoPracCasu)
                Else
                    Exit Sub
                End If
            Else
                ' InTransaction lets the lookup see account records that KontoPracovnehoCasu has
                ' just created in EditUOW but not yet committed.
                KontoPracCasu = EditUOW.FindObject(Of tPamKontoPracCasu)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", NameOf(tPamKontoPracCasu.PracovnyPomer), NameOf(XPObjectBase.Oid), NameOf(tPamKontoPracCasu.Datum)), PracPomer.Oid, lPoslednyDatumKPC))
            End If
            '-----------------------------------
            If KontoPracCasu Is Nothing Then Exit Sub
            '-----------------------------------
            ' sumarizuj hodiny a peniaze, nech aplikujes len jedno vyvalkovanie - sledovanie odklonu od mesačného fondu je sledované len raz za mesiac a preto aj vyvalkovanie ma byvyť len jedno
            '-----------------------------------
            Kumulativne_Hodiny = 0
            Kumulativne_Ciastka = 0
            MzdovePolozky_KontoPracCasu_Hodiny = Nothing
            MzdovePolozky_KontoPracCasu_Ciastka = Nothing
            KontoPracCasu_Hodiny = 0
            KontoPracCasu_Ciastka = 0
            ' Records with a zero amount (Hodnota2) are skipped. The item definitions are taken
            ' from the last counted record, so all 713 records of a month are assumed to share the
            ' same parent item. Summing first means only one payout is booked per month.
            For Each Odchylka As tPamOdchylky In Collection
                If Odchylka.Hodnota2 = 0 Then Continue For
                Kumulativne_Hodiny += Odchylka.Hodnota1
                Kumulativne_Ciastka += Odchylka.Hodnota2
                ' The hours-named variable holds the deviation's parent wage item, which later
                ' receives the summed amount; the amount-named variable holds that parent's time
                ' item, which receives the summed hours.
                MzdovePolozky_KontoPracCasu_Hodiny = VytvorAktualnuDefiniciuMzdovejPolozky(Odchylka.Odchylka.RodicMzdovejPolozky.Kod, Nothing, 0, 0)
                MzdovePolozky_KontoPracCasu_Ciastka = VytvorAktualnuDefiniciuMzdovejPolozky(Odchylka.Odchylka.RodicMzdovejPolozky.CasovaMzdovaPolozka.Kod, Nothing, 0, 0)
                KontoPracCasu_Hodiny += Odchylka.Hodnota1
                KontoPracCasu_Ciastka += Odchylka.Hodnota2
            Next Odchylka
            '-----------------------------------
            If Kumulativne_Ciastka <> 0 And MzdovePolozky_KontoPracCasu_Hodiny IsNot Nothing Then
                MzdovePolozky_List = DictPamMzdyVypocetPolozky.Item(PracPomer.Oid)
                PamMzdyVypoce = DictPamMzdyVypocet.Item(PracPomer.Zamestnanec.Oid).Item(PracPomer.Oid)
                '-----------------------------------
                TestVytvorenieMzdovejPolozky(MzdovePolozky_List, MzdovePolozky_KontoPracCasu_Hodiny, Kumulativne_Ciastka, 0)
                '-----------------------------------
                If MzdovePolozky_KontoPracCasu_Hodiny.HrubaMzda Then
                    ' The amount is added to gross wage only when the parent item is marked as
                    ' counting toward it; the updated entry is then stored back into the nested
                    ' dictionary under this relation.
                    PamMzdyVypoce.HrubaMzda += Kumulativne_Ciastka
                    '-----------------------------------
                    DictPamMzdyVypocet.Item(PracPomer.Zamestnanec.Oid).Item(lPracPomerOid) = PamMzdyVypoce
                End If


                If MzdovePolozky_KontoPracCasu_Ciastka IsNot Nothing Then
                    TestVytvorenieMzdovejPolozky(MzdovePolozky_List, MzdovePolozky_KontoPracCasu_Ciastka, Kumulativne_Hodiny, 0)
                End If
                '-----------------------------------
                If KontoPracCasu_Hodiny <> 0 Then
                    Dim KontoPracCasu_Koniec As tPamKontoPracCasu
                    Dim PrvyDenDalsiehoMesiaca As Date
                    Dim PoslednydenMesiaca As Date
                    '-----------------------------------
                    ' ak si posledná kumulácia mala v minulý deň - tak vznikne POČIATOCNÝ - STAV plynúci z minulého mesiaca
                    '-----------------------------------
                    KontoPracCasu_Koniec = Nothing
                    ' Last day of the current month, derived as the first of the next month minus
                    ' one day, so month length and leap years are handled by Date.
                    PrvyDenDalsiehoMesiaca = New Date(Rok, Mesiac, 1)
                    PrvyDenDalsiehoMesiaca = PrvyDenDalsiehoMesiaca.AddMonths(1)
                    PoslednydenMesiaca = PrvyDenDalsiehoMesiaca.AddDays(-1)
                    '-----------------------------------
                    If KontoPracCasu.Datum < New Date(Rok, Mesiac, 1) Then
                        KontoPracCasu_Koniec = New tPamKontoPracCasu(EditUOW) With { _
                            .Mesiac = Mesiac, _
                            .Rok = Rok, _
                             .PracovnyPomer = PracPomer, _
                             .Datum = Nothing, _
                             .KumulativneHodiny = KontoPracCasu.KumulativneHodiny, _
                             .KumulativneCiastka = KontoPracCasu.KumulativneCiastka}
                    End If
                    '-----------------------------------
                    KontoPracCasu_Koniec = New tPamKontoPracCasu(EditUOW) With { _
                         .Mesiac = Mesiac, _
                         .Rok = Rok, _
                         .PracovnyPomer = PracPomer, _
                         .Datum = PoslednydenMesiaca, _
                         .KumulativneHodiny = KontoPracCasu.KumulativneHodiny - KontoPracCasu_Hodiny, _
                         .KumulativneCiastka = KontoPracCasu.KumulativneCiastka - KontoPracCasu_Ciastka}
                    '-----------------------------------
                    KontoPracCasu_Koniec.RozdielHodiny -= KontoPracCasu_Hodiny
                    ' The difference fields are lowered by the settled hours and amount, so the
                    ' closing record shows the payout as a negative movement.
                    KontoPracCasu_Koniec.RozdielCiastka -= KontoPracCasu_Ciastka
                    '-----------------------------------
                End If
                '-----------------------------------
            End If
            '-----------------------------------
        End If
        '-----------------------------------
        Collection = New XPCollectionSun(EditUOW, GetType(tPamKontoPCDohoda), CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tPamKontoPCDohoda.PracovnyPomer), NameOf(XPObjectBase.Oid)), PracPomer.Oid), New SortProperty() {})
        '-----------------------------------
        If Collection.Count > 0 Then
            '-----------------------------------
            Dim MinimalnyPrvyDenMesiac As Date
            Dim MinimalnyPoslednyDenMesiac As Date
            '-----------------------------------
            MinimalnyPrvyDenMesiac = New Date(Rok, Mesiac, 1)
            MinimalnyPoslednyDenMesiac = MinimalnyPrvyDenMesiac.AddMonths(1)
            '-----------------------------------
            For Each Dohoda As tPamKontoPCDohoda In Collection
                '-----------------------------------
                If Dohoda.Upozornenie = False Then Continue For
                '-----------------------------------
                If Dohoda.Koniec >= MinimalnyPrvyDenMesiac And Dohoda.Koniec < MinimalnyPoslednyDenMesiac Then
                    '-----------------------------------
                    ZapisOznameniaPriVypocte(PracPomer, Rok, Mesiac, "Pozor, koniec obdobia sledovania konta pracovného času!", True, "")
                    '-----------------------------------
                End If
                '-----------------------------------
            Next Dohoda
            '-----------------------------------
        End If
        '-----------------------------------
    End Sub

    ''' <summary>
    ''' Creates one account record per day-bearing deviation, in day order, chaining cumulative
    ''' hours and amounts from the prior balance. The last date and totals are left in
    ''' lPoslednyDatumKPC and the related fields for the settlement step.
    ''' </summary>
    Private Sub KontoPracovnehoCasu(ByRef lPracPomerOid As Guid)
        '-----------------------------------
        Dim PracPomer As tPamPracovnyPomer
        Dim MinimalnyPrvyDenMesiac As Date
        Dim MinimalnyPoslednyDenMesiac As Date
        Dim PredchadzajuciPoslednyDenMesiac As Date
        Dim PredchadzajuciPrvyDenMesiac As Date
        Dim Filter As CriteriaOperator
        Dim Collection As XPCollectionSun
        '-----------------------------------
        PracPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(XPObjectBase.Oid)), lPracPomerOid))
        '-----------------------------------
        If PracPomer.SledovatKontoPracCasu = False Then Exit Sub
        '-----------------------------------
        MinimalnyPrvyDenMesiac = New Date(Rok, Mesiac, 1)
        ' First day of the next month, used both as an exclusive bound and, below, to find the
        ' latest earlier account record.
        MinimalnyPoslednyDenMesiac = MinimalnyPrvyDenMesiac.AddMonths(1)
        '-----------------------------------
        Filter = CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}.{4} IN ('701','711','712')", NameOf(tPamOdchylky.PracPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamOdchylky.Mesiac), NameOf(tPamOdchylky.Odchylka), NameOf(tDefiniciaMzdovaPolozka.Kod)), PracPomer.Oid, Mesiac)
        ' Hodnota2 holds the day of the month for these codes, so sorting ascending on it makes
        ' the cumulative balance build in date order.
        Collection = New XPCollectionSun(EditUOW, GetType(tPamOdchylky), Filter, New SortProperty() {New SortProperty("Hodnota2", DB.SortingDirection.Ascending)})
        '-----------------------------------
        If Collection.Count > 0 Then
            '-----------------------------------
            Dim MaxDatum As Date
            Dim PredchadzajuciKontoPracCasu As tPamKontoPracCasu
            Dim PredchadzajuciKonecHodiny As Decimal
            Dim PredchadzajuciKonecCiastka As Decimal
            Dim KontoPracCasu As tPamKontoPracCasu
            Dim KontoPracCasuDohoda As tPamKontoPCDohoda
            Dim HodinovaMzdaVOfficialMesiac As Decimal
            Dim KontoPracCasuDatum As Date
            '-----------------------------------
            MaxDatum = CDate(EditUOW.Evaluate(GetType(tPamKontoPracCasu), CriteriaOperator.Parse(String.Format("Max({0})", NameOf(tPamKontoPracCasu.Datum))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}<?", NameOf(tPamKontoPracCasu.PracovnyPomer), NameOf(XPObjectBase.Oid), NameOf(tPamKontoPracCasu.Datum)), PracPomer.Oid, MinimalnyPoslednyDenMesiac)))
            PredchadzajuciKontoPracCasu = Nothing
            '-----------------------------------
            If MaxDatum > Nothing Then
                ' The latest account record of the relation dated before the next month; it may be
                ' from this month if the calculation is rerun, or from an earlier one.
                PredchadzajuciKontoPracCasu = CType(EditUOW.FindObject(GetType(tPamKontoPracCasu), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", NameOf(tPamKontoPracCasu.PracovnyPomer), NameOf(XPObjectBase.Oid), NameOf(tPamKontoPracCasu.Datum)), PracPomer.Oid, MaxDatum)), tPamKontoPracCasu)
            End If
            '-----------------------------------
            PredchadzajuciKonecHodiny = 0
            PredchadzajuciKonecCiastka = 0
            '-----------------------------------
            PredchadzajuciPrvyDenMesiac = New Date(Rok, Mesiac, 1)
            ' Last day of the month, used with the first day to find an agreement whose validity
            ' overlaps the month: it starts on or before the last day and ends on or after the
            ' first day, or has no end.
            PredchadzajuciPoslednyDenMesiac = PredchadzajuciPrvyDenMesiac.AddMonths(1).AddDays(-1)
            '-----------------------------------
            KontoPracCasuDohoda = CType(EditUOW.FindObject(GetType(tPamKontoPCDohoda), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}<=? And ({3}>=? Or Isnull({4}))", NameOf(tPamKontoPCDohoda.PracovnyPomer), NameOf(XPObjectBase.Oid), NameOf(tPamKontoPCDohoda.Zaciatok), NameOf(tPamKontoPCDohoda.Koniec), NameOf(tPamKontoPCDohoda.Koniec)), PracPomer.Oid, PredchadzajuciPoslednyDenMesiac, PredchadzajuciPrvyDenMesiac)), tPamKontoPCDohoda)
            '-----------------------------------
            If KontoPracCasuDohoda IsNot Nothing Then
                ' An agreement whose opening-state date falls in this month resets the balance to
                ' that opening state. Otherwise the previous record's cumulative balance is used,
                ' and the agreement's opening state only when no earlier record exists.
                If KontoPracCasuDohoda.PocStavDatum.Month = Mesiac AndAlso KontoPracCasuDohoda.PocStavDatum.Year = Rok Then
                    PredchadzajuciKonecCiastka = KontoPracCasuDohoda.PocStavCiastka
                    '-----------------------------------
                    PredchadzajuciKonecHodiny = KontoPracCasuDohoda.PocStavHodiny
                Else
                    If PredchadzajuciKontoPracCasu IsNot Nothing Then
                        PredchadzajuciKonecHodiny = PredchadzajuciKontoPracCasu.KumulativneHodiny
                        PredchadzajuciKonecCiastka = PredchadzajuciKontoPracCasu.KumulativneCiastka
                    Else
                        PredchadzajuciKonecHodiny = KontoPracCasuDohoda.PocStavHodiny
                        PredchadzajuciKonecCiastka = KontoPracCasuDohoda.PocStavCiastka
                    End If
                End If
            Else
                If PredchadzajuciKontoPracCasu IsNot Nothing Then
                    PredchadzajuciKonecHodiny = PredchadzajuciKontoPracCasu.KumulativneHodiny
                    PredchadzajuciKonecCiastka = PredchadzajuciKontoPracCasu.KumulativneCiastka
                End If
            End If
            '-----------------------------------
            KontoPracCasu = Nothing
            ' An undated opening record is written only when there is a nonzero balance to carry
            ' in; a zero start produces no opening record.
            If PredchadzajuciKonecHodiny <> 0 OrElse PredchadzajuciKonecCiastka <> 0 Then
                KontoPracCasu = New tPamKontoPracCasu(EditUOW) With {.Datum = Nothing, .PracovnyPomer = PracPomer, .Mesiac = Mesiac, .Rok = Rok, .KumulativneHodiny = PredchadzajuciKonecHodiny, .KumulativneCiastka = PredchadzajuciKonecCiastka, .HodinovaSadzba = 0, .MesacnyHodinovyFond = 0, .MesacnaMzda = 0, .MesacnyDnovyFond = 0, .DennyPracovnyFond = 0}
            End If
            HodinovaMzdaVOfficialMesiac = DajHodnotuKontaCasu(PracPomer)
            '-----------------------------------
            For Each Odchylka As tPamOdchylky In Collection
                ' A zero Hodnota2 is skipped because it would be an invalid day for the Date
                ' constructor and the PamCas index.
                If Odchylka.Hodnota2 = 0 Then Continue For
                If Odchylka.Odchylka.Kod = "713" Then
                    KontoPracCasuDatum = New Date(Rok, Mesiac, CInt(Odchylka.Hodnota1))
                Else
                    KontoPracCasuDatum = New Date(Rok, Mesiac, CInt(Odchylka.Hodnota2))
                End If
                KontoPracCasu = New tPamKontoPracCasu(EditUOW) With {.Datum = KontoPracCasuDatum, .PracovnyPomer = PracPomer, .Mesiac = Mesiac, .Rok = Rok}
                Select Case Odchylka.Odchylka.Kod
                    Case "701" 'navštevy  
                        KontoPracCasu.OdpracovaneHodiny = Odchylka.Hodnota1
                        ' Amounts are rounded to cents with AwayFromZero, so a value of 2.345
                        ' becomes 2.35 rather than banker's 2.34.
                        KontoPracCasu.OdpracovaneCiastka = Math.Round(Odchylka.Hodnota1 * HodinovaMzdaVOfficialMesiac, 2, MidpointRounding.AwayFromZero)
                        '-----------------------------------
                        KontoPracCasu.VyplateneHodiny = PamCas(0)(CInt(Odchylka.Hodnota2))
                        KontoPracCasu.VyplateneCiastka = Math.Round(PamCas(0)(CInt(Odchylka.Hodnota2)) * HodinovaMzdaVOfficialMesiac, 2, MidpointRounding.AwayFromZero)
                        '-----------------------------------
                        KontoPracCasu.RozdielHodiny = Odchylka.Hodnota1 - PamCas(0)(CInt(Odchylka.Hodnota2))
                        KontoPracCasu.RozdielCiastka = Math.Round((KontoPracCasu.OdpracovaneHodiny - KontoPracCasu.VyplateneHodiny) * HodinovaMzdaVOfficialMesiac, 2, MidpointRounding.AwayFromZero)
                        '-----------------------------------
                    Case "711" 'čerpanie PHV
                        ' Code 711 treats Hodnota1 as hours beyond the plan: worked hours equal
                        ' plan plus Hodnota1, and the difference is +Hodnota1.
                        KontoPracCasu.OdpracovaneHodiny = PamCas(0)(CInt(Odchylka.Hodnota2)) + Odchylka.Hodnota1
                        KontoPracCasu.OdpracovaneCiastka = Math.Round(KontoPracCasu.OdpracovaneHodiny * HodinovaMzdaVOfficialMesiac, 2, MidpointRounding.AwayFromZero)
                        '-----------------------------------
                        KontoPracCasu.VyplateneHodiny = PamCas(0)(CInt(Odchylka.Hodnota2))
                        KontoPracCasu.VyplateneCiastka = Math.Round(PamCas(0)(CInt(Odchylka.Hodnota2)) * HodinovaMzdaVOfficialMesiac, 2, MidpointRounding.AwayFromZero)
                        '-----------------------------------
                        KontoPracCasu.RozdielHodiny = Odchylka.Hodnota1
                        KontoPracCasu.RozdielCiastka = Math.Round(Odchylka.Hodnota1 * HodinovaMzdaVOfficialMesiac, 2, MidpointRounding.AwayFromZero)
                        '-----------------------------------
                    Case "712" 'práca doma
                        '-----------------------------------
                        KontoPracCasu.OdpracovaneHodiny = PamCas(0)(CInt(Odchylka.Hodnota2)) - Odchylka.Hodnota1
                        KontoPracCasu.OdpracovaneCiastka = Math.Round(KontoPracCasu.OdpracovaneHodiny * HodinovaMzdaVOfficialMesiac, 2, MidpointRounding.AwayFromZero)
                        '-----------------------------------
                        KontoPracCasu.VyplateneHodiny = PamCas(0)(CInt(Odchylka.Hodnota2))
                        KontoPracCasu.VyplateneCiastka = Math.Round(PamCas(0)(CInt(Odchylka.Hodnota2)) * HodinovaMzdaVOfficialMesiac, 2, MidpointRounding.AwayFromZero)
                        '-----------------------------------
                        KontoPracCasu.RozdielHodiny = PamCas(0)(CInt(Odchylka.Hodnota2)) - Odchylka.Hodnota1 - PamCas(0)(CInt(Odchylka.Hodnota2))
                        KontoPracCasu.RozdielCiastka = Math.Round(KontoPracCasu.RozdielHodiny * HodinovaMzdaVOfficialMesiac, 2, MidpointRounding.AwayFromZero)
                        '-----------------------------------
                End Select
                '-----------------------------------
                KontoPracCasu.KumulativneHodiny = PredchadzajuciKonecHodiny + KontoPracCasu.RozdielHodiny
                KontoPracCasu.KumulativneCiastka = PredchadzajuciKonecCiastka + KontoPracCasu.RozdielCiastka
                '-----------------------------------
                KontoPracCasu.HodinovaSadzba = HodinovaMzdaVOfficialMesiac
                KontoPracCasu.MesacnyHodinovyFond = PlanovanyFondHodiny
                ' Monthly wage here is the monthly hour fund times the hourly value, rounded to
                ' cents, stored for reference on each record.
                KontoPracCasu.MesacnaMzda = Math.Round(PlanovanyFondHodiny * HodinovaMzdaVOfficialMesiac, 2, MidpointRounding.AwayFromZero)
                KontoPracCasu.MesacnyDnovyFond = PlanovanyFondDni
                KontoPracCasu.DennyPracovnyFond = PamCas(0)(CInt(Odchylka.Hodnota2))
                '-----------------------------------
                PredchadzajuciKonecHodiny = KontoPracCasu.KumulativneHodiny
                PredchadzajuciKonecCiastka = KontoPracCasu.KumulativneCiastka
                '-----------------------------------
                lPoslednyDatumKPC = KontoPracCasu.Datum
                lKumulativneHodinyKPC = KontoPracCasu.KumulativneHodiny
                lKumulatinveCiastkaKPC = KontoPracCasu.KumulativneCiastka
                '-----------------------------------
            Next Odchylka
            '-----------------------------------
        End If
        '-----------------------------------
    End Sub

    ''' <summary>
    ''' Returns the hourly value of account time for this month; it returns 0 for monthly-paid
    ''' relations when the planned hour fund is zero.
    ''' </summary>
    Private Function DajHodnotuKontaCasu(ByRef in_pracPomer As tPamPracovnyPomer) As Decimal
        '-----------------------------------
        DajHodnotuKontaCasu = 0
        '-----------------------------------
        Dim lPlatDatumOd As Date
        Dim lPlatDatumDo As Date
        '-----------------------------------
        lPlatDatumOd = New Date(Rok, Mesiac, 1)
        ' Last day of the month: the first day of the next month, rolling month 12 into January of
        ' the following year, minus one day.
        lPlatDatumDo = New Date(CInt(IIf(Mesiac = 12, Rok + 1, Rok)), CInt(IIf(Mesiac = 12, 1, Mesiac + 1)), 1)
        lPlatDatumDo = lPlatDatumDo.AddDays(-1)
        '-----------------------------------
        Dim ZakladnaMesacnaMzda As Decimal
        Dim MinimalnaHSzaStupen As Decimal
        '-----------------------------------
        If in_pracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný Then
            '-----------------------------------
            If PlanovanyFondHodiny <> 0 Then
                ' For monthly-paid relations, the amounts of the listed wage items valid on any
                ' day of the month are summed and divided by planned hours. Example: 1600 over a
                ' 160 h fund gives 10 per hour.
                ZakladnaMesacnaMzda = CDec(EditUOW.Evaluate(GetType(tPamMzdove), CriteriaOperator.Parse(String.Format("SUM({0})", NameOf(tPamMzdove.Ciastka))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And ({2}<=? And({3}>=? Or Isnull({4}))) And {5}.{6} IN ('M002', 'M1_002', 'M1_010', 'M1_013')", NameOf(tPamMzdove.PamPracovnyPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamMzdove.PlatnostOd), NameOf(tPamMzdove.PlatnostDo), NameOf(tPamMzdove.PlatnostDo), NameOf(tPamMzdove.MzdovaPolozka), NameOf(tDefiniciaMzdovaPolozka.Kod)), in_pracPomer.Oid, lPlatDatumDo, lPlatDatumOd)))
                DajHodnotuKontaCasu = ZakladnaMesacnaMzda / PlanovanyFondHodiny
            End If
        Else
            ' Other relations take the amount of the M003 item valid in the month. That amount is
            ' raised to the minimum hourly rate for difficulty level 1 and the regime derived from
            ' the relation's weekly hours.
            DajHodnotuKontaCasu = CDec(EditUOW.Evaluate(GetType(tPamMzdove), CriteriaOperator.Parse(String.Format("{0}", NameOf(tPamMzdove.Ciastka))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And ({2}<=? And({3}>=? Or Isnull({4}))) And {5}.{6}=?", NameOf(tPamMzdove.PamPracovnyPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamMzdove.PlatnostOd), NameOf(tPamMzdove.PlatnostDo), NameOf(tPamMzdove.PlatnostDo), NameOf(tPamMzdove.MzdovaPolozka), NameOf(tDefiniciaMzdovaPolozka.Kod)), in_pracPomer.Oid, lPlatDatumDo, lPlatDatumOd, "M003")))
            MinimalnaHSzaStupen = MinimalnaHodinovaSadzbaStupenRezim(in_pracPomer, PamNastaveniaGlobal, 1)
            If DajHodnotuKontaCasu < MinimalnaHSzaStupen Then DajHodnotuKontaCasu = MinimalnaHSzaStupen
        End If
        '-----------------------------------
    End Function

    ''' <summary>
    ''' Selects a minimum hourly rate from the global settings by difficulty level and working
    ''' regime. A zero argument means "derive it from the relation".
    ''' </summary>
    Private Function MinimalnaHodinovaSadzbaStupenRezim(ByRef in_PracovnyPomer As tPamPracovnyPomer, ByRef in_PamNastaveniaGlobal As tNastaveniaPamGlobal, Optional in_StupenNarocnosti As Integer = 0, Optional in_Rezim As Integer = 0) As Decimal
        '-----------------------------------
        If in_Rezim = 0 Then
            ' Regime defaults to 1 and becomes 3 or 2 when the relation's weekly hours equal the
            ' hours configured for those regimes; regime 3 is checked first.
            in_Rezim = 1
            If in_PracovnyPomer.Parametre.UvazokHodinZP = PamNastaveniaGlobal.Rezim3Hod Then
                in_Rezim = 3
            ElseIf in_PracovnyPomer.Parametre.UvazokHodinZP = PamNastaveniaGlobal.Rezim2Hod Then
                in_Rezim = 2
            End If
        End If
        '-----------------------------------
        If in_StupenNarocnosti = 0 Then
            ' The relation's difficulty level is clamped to 1 through 6, so out-of-range values
            ' still map to an existing settings member.
            in_StupenNarocnosti = in_PracovnyPomer.Parametre.StupenNarocnosti
            If in_StupenNarocnosti < 1 Then in_StupenNarocnosti = 1
            If in_StupenNarocnosti > 6 Then in_StupenNarocnosti = 6
        End If
        '-----------------------------------
        MinimalnaHodinovaSadzbaStupenRezim = CDec(in_PamNastaveniaGlobal.GetMemberValue(String.Format("StupNaroc{0}Rezim{1}", in_StupenNarocnosti, in_Rezim)))
        '-----------------------------------
    End Function

    ''' <summary>
    ''' Produces the year followed by a two-digit month as one integer. Month 7 is padded to "07"
    ''' and appended to the year digits, so later months always give larger numbers and can be
    ''' compared with thresholds.
    ''' </summary>
    Private Function DajRokMesiacAkoCislo(in_Datum As Date) As Integer
        '-----------------------------------
        Dim Mesiac As String
        Dim Rok As String
        '-----------------------------------
        Mesiac = CStr(in_Datum.Month.ToString.PadLeft(2, "0"c))
        Rok = in_Datum.Year.ToString
        '-----------------------------------
        DajRokMesiacAkoCislo = CInt(Rok + Mesiac)
        '-----------------------------------
    End Function

    Private Sub KontrolaMinimalnehoVZpreZP(in_Zamestnanec As tPamKmen)
        ' The monthly minimum comes from the current accounting period number in the application
        ' data.
        MinOdvodDoZdravPoist = DajMinimalnyOdvodDoZP(EditUOW.AplikaciaData.ROT.ObdobieRokMesiac)
        Dim NepravidelnyPrijemZP As Decimal = 0
        ' Sums employee and employer health contributions across all of this employee's relations;
        ' if they already reach the minimum, nothing is topped up.
        For i = 0 To DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys.Count - 1
            NepravidelnyPrijemZP += DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(i)).ZdravotnePoistenieZamestnanec
            NepravidelnyPrijemZP += DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(i)).ZdravotnePoistenieZamestnavatel
        Next
        If NepravidelnyPrijemZP >= MinOdvodDoZdravPoist Then Exit Sub
        If Not DictDniZdravotnehoPoistenia.ContainsKey(in_Zamestnanec.Oid) Then Exit Sub
        ' Counts days of the month with insurance cover. Day flags from the two dictionaries are
        ' paired with DictPamMzdyVypocet entries by position iPP, so all of them must list the
        ' same relations in the same order. Each flag array is indexed by day from 1.
        Dim PocetDniMesiaca As Integer = DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)
        Dim DniZPoist As Dictionary(Of Guid, Integer()) = DictDniZdravotnehoPoistenia(in_Zamestnanec.Oid)
        Dim DniNemZPoist As Dictionary(Of Guid, Integer()) = DictDniNemocenskehoPoistenia(in_Zamestnanec.Oid)
        Dim ObdobieZP As Integer = 0
        If DniZPoist.Count > 0 Then
            For iDen = 1 To PocetDniMesiaca
                For iPP = 0 To DniZPoist.Count - 1
                    ' A relation with irregular income that is not an agreement worker counts only
                    ' on the last day, adding one day. Other relations count a day when both the
                    ' health and sickness flags are set. The first relation that qualifies ends
                    ' the inner loop, so each day is counted at most once.
                    If DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(iPP)).NepravidelnyPrijem = True AndAlso DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(iPP)).Dohodar = False Then
                        If iDen = PocetDniMesiaca Then
                            ObdobieZP += 1
                            Exit For
                        End If
                    Else
                        If DniZPoist(DniZPoist.Keys(iPP))(iDen) <> 0 AndAlso DniNemZPoist(DniZPoist.Keys(iPP))(iDen) <> 0 Then
                            ObdobieZP += 1
                            Exit For
                        End If
                    End If
                Next
            Next
        End If
        If PocetDniMesiaca > ObdobieZP Then
            ' With fewer covered days than calendar days, the minimum is prorated and truncated to
            ' cents. Example: a minimum of 30.00 in a 30-day month with 15 covered days gives
            ' 15.00.
            MinOdvodDoZdravPoist = Math.Floor(MinOdvodDoZdravPoist / PocetDniMesiaca * ObdobieZP * 100) / 100
        End If
        Dim RozdielZP As Decimal
        RozdielZP = MinOdvodDoZdravPoist - NepravidelnyPrijemZP
        ' A positive shortfall is assigned in full to the first relation marked Prvy whose
        ' employee has the Poisteny_VZP health status and whose insurance type is not one of the
        ' three listed codes. No other relation receives any part of it.
        If RozdielZP > 0 Then
            For i = 0 To DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys.Count - 1
                Dim pp As tPamPracovnyPomer
                pp = CType(EditUOW.FindObject(GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPracovnyPomer.Oid)), DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(i))), tPamPracovnyPomer)
                If pp.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Poisteny_VZP AndAlso Not "|ZECD3|ZECD3N|ZECODV|".Contains("|" & pp.Parametre.DruhRLFO.TypZamestnancaSP & "|") Then
                    If DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(i)).Prvy Then
                        Dim pv As PamMzdyVypocet
                        ' The entry is read, given the top-up amount and written back into the
                        ' dictionary so the calculation result keeps it.
                        pv = DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(i))
                        pv.DopocetDoMinPreZPZnec = RozdielZP
                        DictPamMzdyVypocet(in_Zamestnanec.Oid)(DictPamMzdyVypocet(in_Zamestnanec.Oid).Keys(i)) = pv
                        Exit For
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the minimum contribution for the first threshold the period number reaches, checking
    ''' from the highest threshold down. A period below the lowest threshold matches no case and
    ''' returns the function's default of 0, which KontrolaMinimalnehoVZpreZP then treats as already
    ''' met.
    ''' </summary>
    Private Function DajMinimalnyOdvodDoZP(in_Rok As Integer) As Decimal
        Select Case in_Rok
            Case Is >= 202501
                DajMinimalnyOdvodDoZP = CDec(41.08)
            Case Is >= 202403
                DajMinimalnyOdvodDoZP = CDec(40.32)
            Case Is >= 202401
                DajMinimalnyOdvodDoZP = CDec(40.32)
            Case Is >= 202308
                DajMinimalnyOdvodDoZP = CDec(32.81)
            Case Is >= 202301
                DajMinimalnyOdvodDoZP = CDec(32.81)
        End Select
    End Function


End Class
End Namespace

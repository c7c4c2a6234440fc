' Writes the in-memory payroll results for the current Rok and Mesiac into the database. An outer
' loop walks DictPamMzdyVypocet by its Guid keys, and an inner loop walks it by
' employment-contract Guid. For each contract a tPamMzdyVypocet row is filled from the matching
' PamMzdyVypocet entry, and exclusion periods, insurance days, leave, the social-fund base and the
' net, bank and cash amounts are derived. Companion dictionaries keyed by the same contract Guid
' supply the child rows. All objects live in one unit of work that is committed at the end, so the
' calculation must have filled every dictionary first.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Data.Pam

Partial Public Class VypocetMzdy
    Implements IDisposable

#Region "Function ULOZENIE VYPOCITANEJ MZDY"

    ''' <summary>
    ''' in_ZobrazProgressBar only switches the splash progress window on or off and does not change
    ''' what is written. A contract over the license limit is skipped, and problems found along the
    ''' way go to ZapisOznameniaPriVypocte instead of stopping the loop. One run can therefore store
    ''' some contracts and report others.
    ''' </summary>
    Public Sub UlozPamMzdyVypocet(ByVal in_ZobrazProgressBar As Boolean)

        ' Hold the start and end of an exclusion period as dd.MM.yyyy text. They become Date
        ' values only when the row is filled, and an empty or Nothing value becomes Date.MinValue
        ' there.
        Dim lObdobieOd, lObdobieDo As String
        lObdobieOd = Nothing
        lObdobieDo = String.Empty
        ' Flag written to VylucDobyTrva: 1 when an exclusion period covers the whole month,
        ' otherwise 0.
        Dim lVylucDobu As Integer = 0

        ' Every persistent object below is created in this unit of work, so nothing reaches the
        ' database before CommitChanges at the end. Leaving the Using block through an exception
        ' disposes it without committing.
        Using UOW As New UnitOfWorkEcoSun(Me.AplikaciaData)

            ' Progress counter used in the splash text; it advances once per outer key, not once
            ' per contract.
            Dim i As Integer = 1 'progressbar

            If in_ZobrazProgressBar Then
                ' The splash maximum is the number of outer keys, which matches how i is advanced.
                AplikaciaWin.SplashInit(DictPamMzdyVypocet.Values.Count, "Ukladajú sa vypočítané mzdy", String.Empty, String.Empty, True, False)
            End If
            ' With Licencie.Nove24, the license counter starts from the number of rows already
            ' stored for this Mesiac and Rok. That count is read through EditUOW, not the local
            ' unit of work, and each contract processed below adds one to it.
            If Licencie.Nove24 Then PocetSpracovanychZaznamov = (From x As tPamMzdyVypocet In New XPQuery(Of tPamMzdyVypocet)(EditUOW, True) Where x.Mesiac = Mesiac And x.Rok = Rok).Count

            For Each lNastavenieMzdovejPolozky As Guid In DictPamMzdyVypocet.Keys
                ' SkontrolujOdpracovaneHodiny runs with the same unit of work before any contract
                ' under this key is saved.
                Call SkontrolujOdpracovaneHodiny(UOW, lNastavenieMzdovejPolozky)
                ' Marks the first active contract under this key, which is the only one that
                ' receives the summed insurance-day totals further down. It is reset for each
                ' outer key.
                Dim lPrvyPracPomer As Boolean = True
                For Each lPracovnyPomer As Guid In DictPamMzdyVypocet(lNastavenieMzdovejPolozky).Keys


                    ' The exclusion-period values are reset for each contract, so a period found
                    ' for the previous contract does not carry over to this one.
                    lObdobieOd = Nothing
                    lObdobieDo = String.Empty
                    lVylucDobu = 0
                    ' The contract is reloaded in this unit of work by Oid. The key must match a
                    ' stored contract, because its members are read below without a null check.
                    Dim lPracPomer As tPamPracovnyPomer = UOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Oid=?", lPracovnyPomer))

                    If Licencie.Nove24 Then

                        PocetSpracovanychZaznamov += 1

                        ' Example: with 10 purchased licenses and 8 stored rows, the next two
                        ' contracts raise the counter to 9 and 10 and are saved, while the third
                        ' raises it to 11 and is skipped. Continue For exits before the new row is
                        ' created, so a skipped contract leaves nothing in the unit of work.
                        If PocetSpracovanychZaznamov > PocetZakupenychLicencii Then
                            ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Prekročený počet zakúpených licencií!", True, "")
                            Continue For
                        End If

                    End If

                    ' From here on the row exists in the unit of work. It is filled field by field
                    ' and saved only after all derived values and child rows are attached.
                    Dim lMzdaVypocet As New tPamMzdyVypocet(UOW)
                    Dim lMzdaA As VypocetMzdy.PamMzdyVypocet = DictPamMzdyVypocet(lNastavenieMzdovejPolozky)(lPracovnyPomer)

                    Dim lPrvyDenVMesiaci As New Date(Rok, Mesiac, 1)
                    ' The last day of the month is the first day of the next month minus one day.
                    ' When Mesiac equals PamCas_PVsNahradouNesledovane, the next month is taken as
                    ' month 1 of Rok + 1. Example: for a 30-day month the result is the 30th.
                    Dim lPoslednyDenVMesiaci As New Date(CInt(IIf(Mesiac = PamCas_PVsNahradouNesledovane, Rok + 1, Rok)), CInt(IIf(Mesiac = PamCas_PVsNahradouNesledovane, 1, Mesiac + 1)), 1)
                    lPoslednyDenVMesiaci = lPoslednyDenVMesiaci.AddDays(-1)
                    If IsNothing(lObdobieOd) Then
                        ' Exclusion periods are looked for only for employees born before the
                        ' hard-coded cutoff in this condition. For anyone else lObdobieOd stays
                        ' Nothing and lVylucDobu stays 0.
                        If lPracPomer.Zamestnanec.DatumNarodenia < New Date(1985, 1, 1) Then

                            ' Each of the four lookups finds one absence of a given
                            ' DruhNepritomnosti that overlaps this month. Such an absence starts
                            ' on or before the last day and either ends on or after the first day
                            ' or has no end. FindObject returns the first match or Nothing, and
                            ' the branches below depend on which lookups returned a record.
                            Dim lNepritomnostMaterska As tPamNepritomnost = UOW.FindObject(Of tPamNepritomnost)(CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tOsoba.Oid)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)}>=? Or IsNull({NameOf(tPamNepritomnost.ObdobieDo)}))", lPracPomer.Oid, enumDruhNepritomnosti.Materské, lPoslednyDenVMesiaci, lPrvyDenVMesiaci))
                            Dim lNepritomnostOtcovskaMat As tPamNepritomnost = UOW.FindObject(Of tPamNepritomnost)(CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tOsoba.Oid)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)}>=? Or IsNull({NameOf(tPamNepritomnost.ObdobieDo)}))", lPracPomer.Oid, enumDruhNepritomnosti.Otcovské_materské, lPoslednyDenVMesiaci, lPrvyDenVMesiaci))
                            Dim lNepritomnostOtcovBezDavky As tPamNepritomnost = UOW.FindObject(Of tPamNepritomnost)(CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tOsoba.Oid)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)}>=? Or IsNull({NameOf(tPamNepritomnost.ObdobieDo)}))", lPracPomer.Oid, enumDruhNepritomnosti.Otcovské_materské_bezDavky, lPoslednyDenVMesiaci, lPrvyDenVMesiaci))
                            Dim lNepritomnostRodicovs As tPamNepritomnost = UOW.FindObject(Of tPamNepritomnost)(CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tOsoba.Oid)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)}>=? Or IsNull({NameOf(tPamNepritomnost.ObdobieDo)}))", lPracPomer.Oid, enumDruhNepritomnosti.Rodičovská_dovolenka, lPoslednyDenVMesiaci, lPrvyDenVMesiaci))
                            ' Holds the child birth date from whichever paternity-type absence
                            ' applies; it stays at the default Date value when none does.
                            Dim lDatumNarodeniaDietata As New Date

                            ' Rodičovská_dovolenka with no maternity-type absence excludes the
                            ' whole month, unless that absence ends inside this month. In that
                            ' case its end date becomes the period start and the flag is cleared.
                            ' Comparing a Date to Nothing tests it against the default Date value,
                            ' so an unset end date never matches.
                            If Not IsNothing(lNepritomnostRodicovs) AndAlso IsNothing(lNepritomnostMaterska) AndAlso IsNothing(lNepritomnostOtcovskaMat) AndAlso IsNothing(lNepritomnostOtcovBezDavky) Then
                                lVylucDobu = 1
                                If lNepritomnostRodicovs.ObdobieDo <> Nothing AndAlso lNepritomnostRodicovs.ObdobieDo.Month = Mesiac AndAlso lNepritomnostRodicovs.ObdobieDo.Year = Rok Then
                                    lVylucDobu = 0
                                    lObdobieOd = lNepritomnostRodicovs.ObdobieDo.ToString("dd.MM.yyyy")


                                End If
                            ElseIf Not IsNothing(lNepritomnostMaterska) AndAlso IsNothing(lNepritomnostRodicovs) Then
                                ' Materské without Rodičovská_dovolenka: a child born in this
                                ' month starts the period on the birth date. A birth in an earlier
                                ' month excludes the whole month, and an unset birth date changes
                                ' nothing.
                                If lNepritomnostMaterska.DatumNarodeniaDietata <> Nothing AndAlso lNepritomnostMaterska.DatumNarodeniaDietata.Month = Mesiac AndAlso lNepritomnostMaterska.DatumNarodeniaDietata.Year = Rok Then
                                    lObdobieOd = lNepritomnostMaterska.DatumNarodeniaDietata.ToString("dd.MM.yyyy")


                                Else
                                    If lNepritomnostMaterska.DatumNarodeniaDietata <> Nothing AndAlso lNepritomnostMaterska.DatumNarodeniaDietata < New Date(Rok, Mesiac, 1) Then
                                        lVylucDobu = 1
                                    End If

                                End If
                            ElseIf (Not IsNothing(lNepritomnostOtcovskaMat) OrElse Not IsNothing(lNepritomnostOtcovBezDavky)) AndAlso IsNothing(lNepritomnostRodicovs) Then
                                ' When both overlap the month, Otcovské_materské is used before
                                ' Otcovské_materské_bezDavky. The birth date is then handled the
                                ' same way as in the Materské branch above.
                                If Not IsNothing(lNepritomnostOtcovskaMat) Then
                                    lDatumNarodeniaDietata = lNepritomnostOtcovskaMat.DatumNarodeniaDietata
                                Else
                                    lDatumNarodeniaDietata = lNepritomnostOtcovBezDavky.DatumNarodeniaDietata
                                End If
                                If lDatumNarodeniaDietata <> Nothing AndAlso lDatumNarodeniaDietata.Month = Mesiac AndAlso lDatumNarodeniaDietata.Year = Rok Then
                                    lObdobieOd = lDatumNarodeniaDietata.ToString("dd.MM.yyyy")


                                Else
                                    If lDatumNarodeniaDietata <> Nothing AndAlso lDatumNarodeniaDietata < New Date(Rok, Mesiac, 1) Then
                                        lVylucDobu = 1
                                    End If

                                End If
                            ElseIf Not IsNothing(lNepritomnostMaterska) AndAlso Not IsNothing(lNepritomnostRodicovs) Then
                                ' Materské together with Rodičovská_dovolenka excludes the month,
                                ' unless the child was born in this month and the parental leave
                                ' also ends in it. In that case both ends of the period are set
                                ' and the flag returns to 0. Example: a birth on the 3rd and
                                ' parental leave ending on the 25th give a period from the 3rd to
                                ' the 25th.
                                lVylucDobu = 1
                                If lNepritomnostMaterska.DatumNarodeniaDietata <> Nothing AndAlso lNepritomnostMaterska.DatumNarodeniaDietata.Month = Mesiac AndAlso lNepritomnostMaterska.DatumNarodeniaDietata.Year = Rok AndAlso lNepritomnostRodicovs.ObdobieDo <> Nothing AndAlso lNepritomnostRodicovs.ObdobieDo.Month = Mesiac AndAlso lNepritomnostRodicovs.ObdobieDo.Year = Rok Then
                                    lObdobieOd = lNepritomnostMaterska.DatumNarodeniaDietata.ToString("dd.MM.yyyy")
                                    lObdobieDo = lNepritomnostRodicovs.ObdobieDo.ToString("dd.MM.yyyy")
                                    lVylucDobu = 0

                                End If

                            ElseIf (Not IsNothing(lNepritomnostOtcovskaMat) OrElse Not IsNothing(lNepritomnostOtcovBezDavky)) AndAlso Not IsNothing(lNepritomnostRodicovs) Then
                                ' Same rule as the previous branch, with the birth date taken from
                                ' the paternity-type absence.
                                lVylucDobu = 1
                                If Not IsNothing(lNepritomnostOtcovskaMat) Then
                                    lDatumNarodeniaDietata = lNepritomnostOtcovskaMat.DatumNarodeniaDietata
                                Else
                                    lDatumNarodeniaDietata = lNepritomnostOtcovBezDavky.DatumNarodeniaDietata
                                End If
                                If lDatumNarodeniaDietata <> Nothing AndAlso lDatumNarodeniaDietata.Month = Mesiac AndAlso lDatumNarodeniaDietata.Year = Rok AndAlso lNepritomnostRodicovs.ObdobieDo <> Nothing AndAlso lNepritomnostRodicovs.ObdobieDo.Month = Mesiac AndAlso lNepritomnostRodicovs.ObdobieDo.Year = Rok Then
                                    lObdobieOd = lDatumNarodeniaDietata.ToString("dd.MM.yyyy")
                                    lObdobieDo = lNepritomnostRodicovs.ObdobieDo.ToString("dd.MM.yyyy")
                                    lVylucDobu = 0

                                End If

                            End If
                            ' Any period start or end that was found overrides a full-month
                            ' exclusion, so a partial period is never stored with the flag set to
                            ' 1.
                            If Not String.IsNullOrEmpty(lObdobieOd) OrElse Not String.IsNullOrEmpty(lObdobieDo) Then
                                lVylucDobu = 0

                            End If
                        End If
                    End If
                    If lPracPomer.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Určitú Then
                        Dim dtMesiacOd As Date = New Date(Rok, Mesiac, 1)
                        ' The warning window runs from the first day of this month to the last day
                        ' of the next one; for Mesiac 3 it covers months 3 and 4. A fixed-term end
                        ' date inside the window only produces a notice, and the row is still
                        ' saved.
                        Dim dtMesiacDo As Date = dtMesiacOd.AddMonths(2).AddDays(-1)
                        If lPracPomer.DobaUrcitaDo >= dtMesiacOd AndAlso lPracPomer.DobaUrcitaDo <= dtMesiacDo Then
                            ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, $"Pracovny pomer uzatvorený na dobu určitú do: {lPracPomer.DobaUrcitaDo.ToString("dd.MM.yyyy")}!", False, "")
                        End If
                    End If

                    ' The fields below are copied one to one from the in-memory calculation. Only
                    ' values that need data outside lMzdaA, or a later adjustment, are derived
                    ' separately.
                    lMzdaVypocet.PrekrMaxPreDLNO = lMzdaA.PrekrMaxPreDLNO
                    lMzdaVypocet.Fond = lMzdaA.Fond
                    lMzdaVypocet.FondDni = lMzdaA.FondDni
                    lMzdaVypocet.Oid = Guid.NewGuid()
                    lMzdaVypocet.Rok = Rok
                    lMzdaVypocet.Mesiac = Mesiac
                    lMzdaVypocet.PracPomer = lPracPomer
                    lMzdaVypocet.Dan = lMzdaA.Dan
                    lMzdaVypocet.DanOpravaMinObdobia = lMzdaA.DanOpravaMinObdobia
                    lMzdaVypocet.DDSZamestnanec = lMzdaA.DDSZamestnanec
                    lMzdaVypocet.DDSZamestnavatel = lMzdaA.DDSZamestnavatel
                    lMzdaVypocet.DniNahradaPrijmu = lMzdaA.DniNahradaPrijmu
                    lMzdaVypocet.GpOdvodZamestnavatel = lMzdaA.GpOdvodZamestnavatel
                    lMzdaVypocet.HrubaMzda = lMzdaA.HrubaMzda
                    lMzdaVypocet.IpOdvodZamestnanec = lMzdaA.IpOdvodZamestnanec
                    lMzdaVypocet.IpOdvodZamestnavatel = lMzdaA.IpOdvodZamestnavatel
                    lMzdaVypocet.ManualneZmenenaPolozka = lMzdaA.ManualneZmenene
                    lMzdaVypocet.NpOdvodZamestnanec = lMzdaA.NpOdvodZamestnanec
                    lMzdaVypocet.NpOdvodZamestnavatel = lMzdaA.NpOdvodZamestnavatel
                    lMzdaVypocet.OdpracovaneDni = lMzdaA.OdpracovaneDni
                    lMzdaVypocet.OdpracovaneHodiny = lMzdaA.OdpracovaneHodiny
                    lMzdaVypocet.NadcasHodEvidencia = lMzdaA.NadcasHodEvidencia
                    lMzdaVypocet.DovolenkaNarokZadane = lMzdaA.DovolenkaNarokZadane
                    lMzdaVypocet.PocetHodNahrZaSviatok = lMzdaA.PocetHodNahrZaSviatok
                    lMzdaVypocet.OstatneZrazky = lMzdaA.OstatneZrazky
                    lMzdaVypocet.PnOsetrovMater = lMzdaA.PnOsetrovMater
                    lMzdaVypocet.Otcovske_Materske = lMzdaA.Otcovske_Materske
                    lMzdaVypocet.OtcovskeBezDavky = lMzdaA.OtcovskeBezDavky
                    lMzdaVypocet.DniOtcovskeBezDavky = DniOtcovskeBezDavky
                    lMzdaVypocet.PocetHodinDovolenka = lMzdaA.PocetHodinDovolenka


                    lMzdaVypocet.PriemerNaNahradu = lMzdaA.PriemerNaNahradu
                    lMzdaVypocet.PriemerPrekazky80perc = lMzdaA.PriemerPrekazky80Perc
                    lMzdaVypocet.PrispevokSOLLATRA = lMzdaA.PrispevokSOLLATRA


                    lMzdaVypocet.Prvy = lMzdaA.Prvy
                    lMzdaVypocet.PvnOdvodZamestnanec = lMzdaA.PvnOdvodZamestnanec
                    lMzdaVypocet.PvnOdvodZamestnavatel = lMzdaA.PvnOdvodZamestnavatel

                    lMzdaVypocet.PfpOdvodZamestnavatel = lMzdaA.PfpOdvodZamestnavatel
                    lMzdaVypocet.RfsOdvodZamestnavatel = lMzdaA.RfsOdvodZamestnavatel

                    lMzdaVypocet.SpOdvodZamestnanec = lMzdaA.SpOdvodZamestnanec
                    lMzdaVypocet.OspOdvodZamestnanec = lMzdaA.OspOdvodZamestnanec
                    lMzdaVypocet.SpOdvodZamestnavatel = lMzdaA.SpOdvodZamestnavatel

                    lMzdaVypocet.Sviatky = lMzdaA.Sviatky


                    lMzdaVypocet.UpOdvodZamestnavatel = lMzdaA.UpOdvodZamestnavatel
                    lMzdaVypocet.Uzamknute = lMzdaA.Uzamknute
                    lMzdaVypocet.VymerZakladGPZamestnavatel = lMzdaA.VymerZakladGPZamestnavatel
                    lMzdaVypocet.VymeriavaciZakladIPZamestnanec = lMzdaA.VymeriavaciZakladIPZamestnanec
                    lMzdaVypocet.VymerZakladIPZamestnavatel = lMzdaA.VymerZakladIPZamestnavatel
                    lMzdaVypocet.VymeriavaciZakladNPZamestnanec = lMzdaA.VymeriavaciZakladNPZamestnanec
                    lMzdaVypocet.VymerZakladNPZamestnavatel = lMzdaA.VymerZakladNPZamestnavatel
                    lMzdaVypocet.VymeriavaciZakladPvNZamestnanec = lMzdaA.VymeriavaciZakladPvnZamestnanec
                    lMzdaVypocet.VymerZakladPvNZamestnavatel = lMzdaA.VymerZakladPvNZamestnavatel

                    lMzdaVypocet.VymerZakladPfpZamestnavatel = lMzdaA.VymerZakladPFPZamestnavatel
                    lMzdaVypocet.VymerZakladRFSZamestnavatel = lMzdaA.VymerZakladRFSZamestnavatel

                    lMzdaVypocet.VymeriavaciZakladSPZamestnanec = lMzdaA.VymeriavaciZakladSPZamestnanec
                    lMzdaVypocet.VzOspZamestnanec = lMzdaA.VZOspZamestnanec
                    lMzdaVypocet.VymerZakladSPZamestnavatel = lMzdaA.VymerZakladSPZamestnavatel

                    lMzdaVypocet.VymerZakladUPZamestnavatel = lMzdaA.VymerZakladUPZamestnavatel
                    lMzdaVypocet.VymeriavaciZakladZPDividendy = lMzdaA.VymeriavaciZakladZPDividendy
                    lMzdaVypocet.VymeriavaciZakladZP = lMzdaA.VymeriavaciZakladZP
                    lMzdaVypocet.VymeriavaciZakladZPztel = lMzdaA.VymeriavaciZakladZPztel

                    lMzdaVypocet.ZdravotnePoistenieZamestnanecDividendy = lMzdaA.ZdravotnePoistenieZamestnanecDividendy
                    lMzdaVypocet.ZdravotnePoistenieZamestnanec = lMzdaA.ZdravotnePoistenieZamestnanec
                    lMzdaVypocet.DopocetDoMinPreZPZnec = lMzdaA.DopocetDoMinPreZPZnec
                    lMzdaVypocet.ZdravotnePoistenieZamestnavatel = lMzdaA.ZdravotnePoistenieZamestnavatel
                    lMzdaVypocet.OslobodeneZP13Plat = lMzdaA.OslobodeneZP13Plat
                    lMzdaVypocet.OslobodeneZP14Plat = lMzdaA.OslobodeneZP14Plat
                    lMzdaVypocet.ZrazkySpolu = lMzdaA.ZrazkySpolu
                    lMzdaVypocet.NepravidelnyPrijem = lMzdaA.NepravidelnyPrijem

                    lMzdaVypocet.VratenePoistneZPredchRokovZamestnanec = lMzdaA.VratenePoistneZPredchRokovZamestnanec

                    lMzdaVypocet.ZdravotnePoistenieBPDZamestnanec = lMzdaA.ZdravotnePoistenieBPDZamestnanec
                    lMzdaVypocet.NpOdvodBPDZamestnanec = lMzdaA.NpOdvodBPDZamestnanec
                    lMzdaVypocet.SpOdvodBPDZamestnanec = lMzdaA.SpOdvodBPDZamestnanec
                    lMzdaVypocet.OspOdvodBPDZamestnanec = lMzdaA.OspOdvodBPDZamestnanec
                    lMzdaVypocet.IpOdvodBPDZamestnanec = lMzdaA.IpOdvodBPDZamestnanec
                    lMzdaVypocet.PvnOdvodBPDZamestnanec = lMzdaA.PvnOdvodBPDZamestnanec

                    lMzdaVypocet.VZSocPoistZtelPotravin = lMzdaA.VZSocPoistZtelPotravin
                    lMzdaVypocet.NpOdvodZamestnavatelPot = lMzdaA.NpOdvodZamestnavatelPot
                    lMzdaVypocet.SpOdvodZamestnavatelPot = lMzdaA.SpOdvodZamestnavatelPot
                    lMzdaVypocet.IpOdvodZamestnavatelPot = lMzdaA.IpOdvodZamestnavatelPot
                    lMzdaVypocet.PvnOdvodZamestnavatelPot = lMzdaA.PvnOdvodZamestnavatelPot

                    lMzdaVypocet.PfpOdvodZamestnavatelPot = lMzdaA.PfpOdvodZamestnavatelPot
                    lMzdaVypocet.RfsOdvodZamestnavatelPot = lMzdaA.RfsOdvodZamestnavatelPot
                    ' Meal allowance is the sum of this month's items whose code appears in the
                    ' text 972,M2972,M972. String.Contains does substring matching, so the test is
                    ' whether the code occurs anywhere inside that text, not whether it equals one
                    ' list entry.
                    lMzdaVypocet.Stravne = DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And "972,M2972,M972".Contains(x.MzdovaPolozka.Kod)).Sum(Function(c) c.Ciastka)
                    ' These sums use Kod.Contains, so every code that contains the given fragment
                    ' is included in the total.
                    lMzdaVypocet.PocetHodNadcas25Percent = DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M917")).Sum(Function(c) c.Ciastka)
                    lMzdaVypocet.RocneZuctovanieDane = DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M964")).Sum(Function(c) c.Ciastka)
                    lMzdaVypocet.DanovyBonusRZD = DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_964")).Sum(Function(c) c.Ciastka)
                    lMzdaVypocet.ZamestnaneckaPremia = DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_965")).Sum(Function(c) c.Ciastka)
                    lMzdaVypocet.DanovyBonusNaUroky = DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod.Contains("M2_966")).Sum(Function(c) c.Ciastka)
                    lMzdaVypocet.KalenarneDni = lMzdaA.PocDni
                    lMzdaVypocet.DniStrajku = lMzdaA.PocDniStrajku
                    lMzdaVypocet.PocetDniNemocenskehoPoistenia = lMzdaA.PocetDniNemocenskehoPoistenia
                    lMzdaVypocet.PravdepodobnyDVZ = lMzdaA.PravdepodobnyDVZ

                    lMzdaVypocet.PrepRocMaxDniPlateneVolno = lMzdaA.PrepRocMaxDniPlateneVolno
                    lMzdaVypocet.PrepRocMaxDniSCR = lMzdaA.PrepRocMaxDniSCR

                    lMzdaVypocet.ZamesSutazZdanena = lMzdaA.ZamesSutazZdanena
                    ' The SP-based SOLLATRA contribution is computed only when the employee has a
                    ' savings start date set; otherwise the field keeps its default.
                    If lPracPomer.Zamestnanec.ZaciatokSporeniaSOLLATRA <> Nothing Then
                        ' The rate is chosen by Rok and applied to the employee's SP assessment
                        ' base, rounded to cents with midpoints away from zero. Example: a base of
                        ' 1234.56 at 4.5 % gives 55.5552, which is stored as 55.56. Years without
                        ' their own case use Case Else at 4 %, including those between the 2018
                        ' and 2021 cases.
                        Select Case Rok
                            Case Is >= 2024
                                lMzdaVypocet.PrispevokSOLLATRAZoSP = Math.Round((lMzdaA.VymeriavaciZakladSPZamestnanec * (4.5 / 100)), 2, MidpointRounding.AwayFromZero)

                            Case 2022, 2023
                                lMzdaVypocet.PrispevokSOLLATRAZoSP = Math.Round((lMzdaA.VymeriavaciZakladSPZamestnanec * (5.5 / 100)), 2, MidpointRounding.AwayFromZero)

                            Case 2021
                                lMzdaVypocet.PrispevokSOLLATRAZoSP = Math.Round((lMzdaA.VymeriavaciZakladSPZamestnanec * (5.25 / 100)), 2, MidpointRounding.AwayFromZero)

                            Case 2018
                                lMzdaVypocet.PrispevokSOLLATRAZoSP = Math.Round((lMzdaA.VymeriavaciZakladSPZamestnanec * (4.5 / 100)), 2, MidpointRounding.AwayFromZero)

                            Case 2017
                                lMzdaVypocet.PrispevokSOLLATRAZoSP = Math.Round((lMzdaA.VymeriavaciZakladSPZamestnanec * (4.25 / 100)), 2, MidpointRounding.AwayFromZero)

                            Case Else
                                lMzdaVypocet.PrispevokSOLLATRAZoSP = Math.Round((lMzdaA.VymeriavaciZakladSPZamestnanec * (4 / 100)), 2, MidpointRounding.AwayFromZero)

                        End Select
                    End If
                    lMzdaVypocet.NepritomnostKratenieDovolenkyA = lMzdaA.NepritomnostKratenieDovA
                    lMzdaVypocet.NepritomnostKratenieDovolenkyB = lMzdaA.NepritomnostKratenieDovB
                    lMzdaVypocet.NepritomnostKratenieDovolenkyC = lMzdaA.NepritomnostKratenieDovC

                    ' A contract with no end date, or one ending on or after the first of the
                    ' month, counts as active. The first active contract under the outer key takes
                    ' DniNemPoistSpoluZaPracPomery and DniZdravotnePoistenie, and later active
                    ' ones get 0 so the totals are not counted twice.
                    If lPracPomer.Koniec = Nothing OrElse lPracPomer.Koniec >= New Date(Rok, Mesiac, 1) Then
                        lMzdaVypocet.DniNemPoistZaPPSpolu = CInt(IIf(lPrvyPracPomer = True, lMzdaA.DniNemPoistSpoluZaPracPomery, 0))
                        lMzdaVypocet.DniZdravotnePoistenie = CInt(IIf(lPrvyPracPomer = True, lMzdaA.DniZdravotnePoistenie, 0))
                        lPrvyPracPomer = False
                    Else ' aj neaktívny pracovny pomer v ktorom sa nachadzalo poistenie v priebehu danoho mesiaca 
                        ' A contract that ended before this month keeps its health-insurance days
                        ' only when it has days, a nonzero gross wage and
                        ' TiezZaraditDoPrilVykazuZP set.
                        If lMzdaA.DniZdravotnePoistenie <> 0 AndAlso lMzdaA.HrubaMzda <> 0 AndAlso lMzdaA.TiezZaraditDoPrilVykazuZP Then
                            lMzdaVypocet.DniZdravotnePoistenie = lMzdaA.DniZdravotnePoistenie
                        End If
                    End If
                    ' With no worked days, and with PnOsetrovMater plus DniNahradaPrijmu above the
                    ' stored insurance days, the insurance days are rebuilt as that sum. Example:
                    ' 10 plus 3 days against 8 stored days gives 13.
                    If (lMzdaA.PnOsetrovMater <> 0 OrElse lMzdaA.DniNahradaPrijmu <> 0) AndAlso
                            lMzdaA.OdpracovaneDni = 0 AndAlso lMzdaA.DniZdravotnePoistenie < (lMzdaA.PnOsetrovMater + lMzdaA.DniNahradaPrijmu) Then

                        lMzdaVypocet.DniZdravotnePoistenie = CInt(lMzdaA.PnOsetrovMater) + CInt(lMzdaA.DniNahradaPrijmu)

                        If lMzdaA.Prvy = True Then
                            ' For a row flagged Prvy, days 1 to
                            ' PamCas_NariadeneVolno80PercZamestnavatelom of the per-employee,
                            ' per-contract day table add one day each where the entry is nonzero.
                            ' Both keys must be present in that table.
                            For iDen As Integer = 1 To PamCas_NariadeneVolno80PercZamestnavatelom
                                If DictDniZdravotnehoPoistenia(lPracPomer.Zamestnanec.Oid)(lPracPomer.Oid)(iDen) <> 0 Then

                                    lMzdaVypocet.DniZdravotnePoistenie += 1
                                End If
                            Next
                        End If
                    End If

                    ' Insurance days are capped by the part of the month the contract covers. A
                    ' contract that spans the whole month is capped at the month's length.
                    If lMzdaVypocet.DniZdravotnePoistenie > lPoslednyDenVMesiaci.Day AndAlso lPracPomer.Zaciatok <= lPrvyDenVMesiaci AndAlso (lPracPomer.Koniec = Nothing OrElse lPracPomer.Koniec >= lPoslednyDenVMesiaci) Then
                        lMzdaVypocet.DniZdravotnePoistenie = lPoslednyDenVMesiaci.Day
                    Else
                        Dim lPocetDniSPoistenim As Integer = 0
                        ' A contract that starts inside the month and has no end, or ends after
                        ' the month, counts from its start to the month's end inclusive. Example:
                        ' a start on the 10th of a 30-day month gives 20 + 1 = 21 days.
                        If lPracPomer.Zaciatok >= lPrvyDenVMesiaci AndAlso (lPracPomer.Koniec = Nothing OrElse lPracPomer.Koniec >= lPoslednyDenVMesiaci) Then
                            lPocetDniSPoistenim = DateDiff(DateInterval.Day, lPracPomer.Zaciatok, lPoslednyDenVMesiaci) + 1
                        ElseIf lPracPomer.Koniec <> Nothing AndAlso lPracPomer.Koniec <= lPoslednyDenVMesiaci AndAlso lPracPomer.Zaciatok <= lPrvyDenVMesiaci Then
                            lPocetDniSPoistenim = DateDiff(DateInterval.Day, lPrvyDenVMesiaci, lPracPomer.Koniec) + 1
                        ElseIf lPracPomer.Zaciatok >= lPrvyDenVMesiaci AndAlso lPracPomer.Koniec <> Nothing AndAlso lPracPomer.Koniec <= lPoslednyDenVMesiaci Then
                            lPocetDniSPoistenim = DateDiff(DateInterval.Day, lPracPomer.Zaciatok, lPracPomer.Koniec) + 1
                        End If
                        ' A span of 0 means there is no span cap; the month-length cap that
                        ' follows applies in every case.
                        If lPocetDniSPoistenim > 0 AndAlso lMzdaVypocet.DniZdravotnePoistenie > lPocetDniSPoistenim Then
                            lMzdaVypocet.DniZdravotnePoistenie = lPocetDniSPoistenim
                        End If
                        If lMzdaVypocet.DniZdravotnePoistenie > lPoslednyDenVMesiaci.Day Then
                            lMzdaVypocet.DniZdravotnePoistenie = lPoslednyDenVMesiaci.Day
                        End If
                    End If


                    ' Leave figures are kept only when the DruhPracovnehoPomeru text does not
                    ' contain Dohoda; otherwise the leave fields are set to zero.
                    If lPracPomer.Parametre.DruhPracovnehoPomeru.ToString.Contains("Dohoda") = False Then
                        lMzdaVypocet.ZaklVymeraDovTyzdne = lMzdaA.ZaklVymeraDovTyzdne
                        lMzdaVypocet.DovolenkaZostatokMinulyRok = lMzdaA.DovolenkaZostatokMinRok
                        lMzdaVypocet.DovolenkaNarok = lMzdaA.DovolenkaNarok
                        lMzdaVypocet.RocNarokDovTyzdne = lMzdaA.RocNarokDovTyzdne
                        lMzdaVypocet.DodatocnaDovolenka = lMzdaA.DodatocnaDovolenka
                        lMzdaVypocet.DovolenkaCerpanie = lMzdaA.DovolenkaCerpanie
                        lMzdaVypocet.DovolenkaPreplatene = lMzdaA.DovolenkaPreplatene
                        lMzdaVypocet.DovolenkaKratene = lMzdaA.DovolenkaKratene
                        lMzdaVypocet.DovolenkaZostatok = lMzdaA.DovolenkaZostatok


                        ' Threshold of days counted for leave, checked only in month
                        ' PamCas_PVsNahradouNesledovane. Below it, remaining leave is rebuilt from
                        ' last year's carry-over alone.
                        Const DovolenkaOdpracPredposlednyMesiac As Decimal = 21

                        If Mesiac = PamCas_PVsNahradouNesledovane Then
                            ' Days counted for leave in earlier months of the same year are summed
                            ' from the rows for this contract already held in dc_PamMzdyVypocet.
                            Dim lTotSum As Decimal = (From mv As tPamMzdyVypocet In dc_PamMzdyVypocet Where mv.PracPomer.Oid = lPracPomer.Oid And mv.Rok = Rok And mv.Mesiac < Mesiac Select mv.DovOdpracovaneDni).Sum

                            ' Absence hours that count for leave are turned into days by dividing
                            ' by PlanovanyDennyFond. It must be nonzero here, because Decimal
                            ' division by zero throws. Example: 16 hours with an 8-hour fund give
                            ' 2 days.
                            Dim lDovHodDennePreDovolenku2 As Decimal = (lMzdaA.PocetHodinDovolenka + lMzdaA.SprevadzanieClenaRodiny + lMzdaA.PracovneVolnoSnahradou + lMzdaA.MaterskaDovolenka + lMzdaA.OtcovskeMaterske + lMzdaA.OtcovskeBezDavky) / lMzdaA.PlanovanyDennyFond
                            ' Stored amounts of leave items M183, M4183 and M5183 from earlier
                            ' months this year are summed in the database and converted to days.
                            ' If Evaluate returns Nothing, CDec turns it into 0.
                            Dim lDovHodDennePreDovolenku4 As Decimal = Math.Round(CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=?  And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tPamMzdovaPolozka.Kod)} IN('M183','M4183','M5183') And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}<?", lPracPomer.Oid, Rok, Mesiac))) / lMzdaA.PlanovanyDennyFond, 2, MidpointRounding.AwayFromZero)


                            Dim lListMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(lPracPomer.Oid)

                            ' The same three codes for the current month come from the in-memory
                            ' item list, because those items are not stored yet.
                            Dim lDovolenkaDenneHodiny As Decimal = Math.Round((lListMzdyVypocetPolozky.FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And (New String() {"M183", "M4183", "M5183"}).Contains(x.MzdovaPolozka.Kod)).Sum(Function(c) c.Ciastka)) / lMzdaA.PlanovanyDennyFond, 2, MidpointRounding.AwayFromZero)
                            lDovHodDennePreDovolenku4 += lDovolenkaDenneHodiny
                            ' Total = earlier months + this month's worked days, holidays and
                            ' absence days rounded to cents + leave-item days.
                            lTotSum += Math.Round((lMzdaA.OdpracovaneDni + lMzdaA.Sviatky + lDovHodDennePreDovolenku2), 2, MidpointRounding.AwayFromZero) + lDovHodDennePreDovolenku4

                            ' Example: a total of 20.5 is below 21, so remaining leave becomes
                            ' carry-over 5 minus drawn 3, cut 0 and paid out 1, which is 1. A
                            ' negative result is raised to 0.
                            If lTotSum < DovolenkaOdpracPredposlednyMesiac Then
                                lMzdaVypocet.DovolenkaZostatok = lMzdaVypocet.DovolenkaZostatokMinulyRok - lMzdaVypocet.DovolenkaCerpanie - lMzdaVypocet.DovolenkaKratene - lMzdaVypocet.DovolenkaPreplatene
                                If lMzdaVypocet.DovolenkaZostatok < 0 Then lMzdaVypocet.DovolenkaZostatok = 0
                            End If


                        End If
                    Else
                        ' Contracts whose type contains Dohoda store no leave balance.
                        lMzdaVypocet.DovolenkaZostatokMinulyRok = 0
                        lMzdaVypocet.DovolenkaNarok = 0
                        lMzdaVypocet.DodatocnaDovolenka = 0
                        lMzdaVypocet.DovolenkaCerpanie = 0
                        lMzdaVypocet.DovolenkaPreplatene = 0
                        lMzdaVypocet.DovolenkaKratene = 0
                        lMzdaVypocet.DovolenkaZostatok = 0

                    End If
                    ' The daily assessment base is handled only for contracts present in
                    ' DictPamCas. The value finally stored is the one set after the deviation
                    ' check.
                    If DictPamCas.ContainsKey(lPracovnyPomer) Then
                        lMzdaVypocet.DennyVymeriavaciZaklad = lMzdaA.DennyVymeriavaciZaklad
                        ' A deviation coded 119 for this contract, month and year replaces the
                        ' base with its Hodnota1. Otherwise VypocitajDennyVymeriavaciZaklad
                        ' supplies the base, and either value is also written back into lMzdaA.
                        Dim lPamOdchylkaDennyVZ As tPamOdchylky = UOW.FindObject(Of tPamOdchylky)(CriteriaOperator.Parse($"{NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.Kod)}=? And {NameOf(tPamOdchylky.PracPomer)}=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Rok)}=?", "119", lPracPomer, Mesiac, Rok))
                        If IsNothing(lPamOdchylkaDennyVZ) Then
                            lMzdaA.DennyVymeriavaciZaklad = VypocitajDennyVymeriavaciZaklad(lPracPomer, lMzdaA)
                        Else
                            lMzdaA.DennyVymeriavaciZaklad = lPamOdchylkaDennyVZ.Hodnota1
                        End If
                        lMzdaVypocet.DennyVymeriavaciZaklad = lMzdaA.DennyVymeriavaciZaklad
                        lMzdaVypocet.KalendarneDniCelkom2 = lMzdaA.KalendarneDniCelkom2
                        lMzdaVypocet.VyluceneKalendarneDni2 = lMzdaA.VyluceneKalendarneDni2
                        lMzdaVypocet.VymeriavaciZaklad2 = lMzdaA.VymeriavaciZaklad2
                    End If
                    ' This month's pay-only items are summed with their payslip sign, where
                    ' ZnamienkoPaska "-" makes an amount negative, and the signed M2_290 total is
                    ' then subtracted. Example: flagged items of 100 (+), 20 (-) and M2_290 30 (+)
                    ' give 110, minus 30 = 80.
                    Dim lDovOdpracNaVyplatu As Decimal = Math.Round(DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.IbaNaVyplatu).Sum(Function(c) c.Ciastka * CDec(IIf(c.MzdovaPolozka.ZnamienkoPaska = "-", -1.0, 1.0))), 2, MidpointRounding.AwayFromZero)
                    lDovOdpracNaVyplatu -= Math.Round(DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod = "M2_290").Sum(Function(c) c.Ciastka * CDec(IIf(c.MzdovaPolozka.ZnamienkoPaska = "-", -1.0, 1.0))), 2, MidpointRounding.AwayFromZero)

                    ' Non-cash benefits of this month minus item M2301; the result is deducted
                    ' from net pay further down.
                    Dim lDovNepenaz As Decimal = Math.Round(DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.NepenaznePlnenie).Sum(Function(c) c.Ciastka), 2, MidpointRounding.AwayFromZero)
                    lDovNepenaz -= Math.Round(DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod = "M2301").Sum(Function(c) c.Ciastka), 2, MidpointRounding.AwayFromZero)
                    ' The M130 and M2_701 totals are not rounded. M130 is subtracted and M2_701
                    ' added when the payable amount is built.
                    Dim lPolozkaM130 As Decimal = DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod = "M130").Sum(Function(c) c.Ciastka)
                    Dim lPolozkaM2_701 As Decimal = DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod = "M2_701").Sum(Function(c) c.Ciastka)
                    ' The social-fund base is zero for DruhZamestnania 009 or when the contract
                    ' has NepocitajSocialnyFond set.
                    If lPracPomer.DruhZamestnania.DruhZamestnania = "009" Then
                        lMzdaVypocet.ZakladSocialnehoFondu = 0
                    ElseIf lPracPomer.NepocitajSocialnyFond Then
                        lMzdaVypocet.ZakladSocialnehoFondu = 0
                    Else
                        ' Unlike the neighbouring sums, this rounding has no mode given, so
                        ' midpoints go to even: 10.125 becomes 10.12, not 10.13.
                        lMzdaVypocet.ZakladSocialnehoFondu = Math.Round(DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.SocialnyFond).Sum(Function(c) c.Ciastka), 2)
                    End If
                    ' M2_991 is added to the payable amount below.
                    Dim lPolozkaM2_991 As Decimal = Math.Round(DictPamMzdyVypocetPolozky(lPracovnyPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And x.MzdovaPolozka.Kod = "M2_991").Sum(Function(c) c.Ciastka), 2, MidpointRounding.AwayFromZero)

                    ' In Visual Basic, a Nothing string equals String.Empty under =, so an
                    ' untouched period and an empty one both become Date.MinValue. Otherwise CDate
                    ' parses the dd.MM.yyyy text with the current culture, which must accept that
                    ' format.
                    If lObdobieOd = String.Empty Then
                        lMzdaVypocet.VylucDobyObdobieOd = Date.MinValue
                    Else
                        lMzdaVypocet.VylucDobyObdobieOd = CDate(lObdobieOd)
                    End If
                    If lObdobieDo = String.Empty Then
                        lMzdaVypocet.VylucDobyObdobieDo = Date.MinValue
                    Else
                        lMzdaVypocet.VylucDobyObdobieDo = CDate(lObdobieDo)
                    End If
                    lMzdaVypocet.VylucDobyTrva = lVylucDobu
                    lMzdaVypocet.DniObdPar26 = lMzdaA.DniObdPar26
                    lMzdaVypocet.VynimkaVZ = lMzdaA.VynimkaVZ.ToString()
                    lMzdaVypocet.RozsahSP = lMzdaA.RozsahSP
                    lMzdaVypocet.ZakladMesacnejDane = lMzdaA.ZakladMesacnejDane
                    lMzdaVypocet.DanovyBonus = lMzdaA.DanovyBonus
                    lMzdaVypocet.VymeriavaciZakladPreDB = lMzdaA.VymeriavaciZakladPreDB
                    lMzdaVypocet.SposobVypoctuDB = lMzdaA.SposobVypoctuDB
                    lMzdaVypocet.PocetDetiPreDB = lMzdaA.PocetDetiPreDB
                    lMzdaVypocet.PovodnyVypocetDB = lMzdaA.PovodnyVypocetDB
                    lMzdaVypocet.NovyDBmaxCiastky = lMzdaA.NovyDBmaxCiastky
                    lMzdaVypocet.NovyDBzCZD = lMzdaA.NovyDBzCZD
                    lMzdaVypocet.HrubaMzdaBezPrispevkuUP = lMzdaA.HrubaMzdaBezPrispevkuUP
                    lMzdaVypocet.AktDVZ_Dni = lMzdaA.AktDVZ_Dni
                    lMzdaVypocet.AktDVZ_VZ = lMzdaA.AktDVZ_VZ
                    lMzdaVypocet.NpOdvodZamestnanecDividendy = lMzdaA.NpOdvodZamestnanecDividendy
                    lMzdaVypocet.SpOdvodZamestnanecDividendy = lMzdaA.SpOdvodZamestnanecDividendy
                    lMzdaVypocet.IpOdvodZamestnanecDividendy = lMzdaA.IpOdvodZamestnanecDividendy
                    lMzdaVypocet.PvnOdvodZamestnanecDividendy = lMzdaA.PvnOdvodZamestnanecDividendy
                    lMzdaVypocet.PracovneVolnoSnahradouHodiny = lMzdaA.PracovneVolnoSnahradou
                    lMzdaVypocet.SprevadzanieClenaRodinyHodiny = lMzdaA.SprevadzanieClenaRodiny
                    ' Weekly hours turn SprevadzanieClenaRodiny and paid-leave hours into days.
                    ' When they are 0, a notice is recorded and these day fields stay unset.
                    ' Example: 40 weekly hours give 8 hours a day, so 12 hours become 1.5 days.
                    If lPracPomer.Parametre.UvazokHodin = 0 Then
                        ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Zamestnanec nemá na pracovnom pomere uvedený týždenný uväzok!", True, "")
                    Else
                        lMzdaVypocet.SprevadzanieClenaRodinyDni = lMzdaA.SprevadzanieClenaRodiny / (lPracPomer.Parametre.UvazokHodin / 5)
                        lMzdaVypocet.SCRCerpanieDni = lMzdaA.SCRCerpanieDni
                        lMzdaVypocet.PracovneVolnoSnahradouDni = lMzdaA.PracovneVolnoSnahradou / (lPracPomer.Parametre.UvazokHodin / 5)
                        lMzdaVypocet.PracovneVolnoCerpanieDni = lMzdaA.PracovneVolnoCerpanieDni
                    End If
                    lMzdaVypocet.NezdanitelnaSumaNaDanovnika = lMzdaA.NezdanitelnaSumaNaDanovnika
                    lMzdaVypocet.VymeriavaciZakladDane = lMzdaA.VymeriavaciZakladDane
                    lMzdaVypocet.TiezZaraditDoPrilVykazuSP = lMzdaA.TiezZaraditDoPrilVykazuSP
                    lMzdaVypocet.TiezZaraditDoPrilVykazuZP = lMzdaA.TiezZaraditDoPrilVykazuZP
                    ' A zero PlanovanyDennyFond skips the leave-day and missed-day fields with a
                    ' notice, because each of them divides by it.
                    If lMzdaA.PlanovanyDennyFond = 0 Then
                        ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Zamestnanec nemá na pracovnom pomere uvedený týždenný uväzok!", True, "")
                    Else
                        lMzdaVypocet.PlanovanyDennyFond = lMzdaA.PlanovanyDennyFond
                        Dim lDniNepritomnosti As Decimal = (lMzdaA.PocetHodinDovolenka + lMzdaA.SprevadzanieClenaRodiny + lMzdaA.PracovneVolnoSnahradou + lMzdaA.MaterskaDovolenka + lMzdaA.OtcovskeMaterske + lMzdaA.OtcovskeBezDavky) / lMzdaA.PlanovanyDennyFond
                        ' Stored leave items from earlier months plus this month's in-memory ones,
                        ' each converted to days and rounded to cents.
                        Dim lDovDniPredch As Decimal = Math.Round(CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}<? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tPamMzdovaPolozka.Kod)} IN ('M183','M4183','M5183')", lPracPomer.Oid, Rok, Mesiac))) / lMzdaA.PlanovanyDennyFond, 2, MidpointRounding.AwayFromZero)
                        Dim lListPolozkyMzdy As List(Of PamMzdyVypocetPolozky) = DictPamMzdyVypocetPolozky(lPracPomer.Oid)
                        Dim lDovDniAktMesiac As Decimal = Math.Round((lListPolozkyMzdy.FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Rok And x.Mesiac = Mesiac And (New String() {"M183", "M4183", "M5183"}).Contains(x.MzdovaPolozka.Kod)).Sum(Function(c) c.Ciastka)) / lMzdaA.PlanovanyDennyFond, 2, MidpointRounding.AwayFromZero)
                        lDovDniPredch += lDovDniAktMesiac
                        ' Days counted toward leave: worked days, holidays and absence days
                        ' rounded to cents, plus leave-item days, plus PracDniPrePracUrazMaterske
                        ' from the class.
                        lMzdaVypocet.DovOdpracovaneDni = Math.Round((lMzdaA.OdpracovaneDni + lMzdaA.Sviatky + lDniNepritomnosti), 2, MidpointRounding.AwayFromZero) + lDovDniPredch + PracDniPrePracUrazMaterske


                        ' Missed hours are split into whole days and leftover hours. Example: 20
                        ' hours with an 8-hour fund give Int(2.5) = 2 days and 20 - 16 = 4 hours.
                        lMzdaVypocet.DovVymeskaneDni = Int(lMzdaA.VymeskaneHodiny / lMzdaA.PlanovanyDennyFond)
                        lMzdaVypocet.DovVymeskaneHodiny = lMzdaA.VymeskaneHodiny - lMzdaVypocet.DovVymeskaneDni * lMzdaA.PlanovanyDennyFond
                    End If
                    ' The health-insurance base is stored either as SumaNaUplatnenieOPZP or as
                    ' DalsiePrijmy. Any DruhZamestnania other than 000 goes to DalsiePrijmy.
                    ' Otherwise, a contract with UplatOdpocPolozkaZP set takes
                    ' SumaNaUplatnenieOPZP.
                    If lPracPomer.DruhZamestnania.DruhZamestnania <> "000" Then
                        lMzdaVypocet.DalsiePrijmy = lMzdaA.VymeriavaciZakladZP
                    ElseIf lPracPomer.Parametre.UplatOdpocPolozkaZP Then
                        lMzdaVypocet.SumaNaUplatnenieOPZP = lMzdaA.VymeriavaciZakladZP
                    ElseIf CDec(EditUOW.Evaluate(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse("Zamestnanec.Oid=?  And Parametre.UplatOdpocPolozkaZP=? And Zaciatok<=? And (Isnull(Koniec) Or Koniec>?)", lPracPomer.Zamestnanec.Oid, True, New Date(Rok, Mesiac, DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)), New Date(Rok, Mesiac, 1)))) = 0 Then
                        lMzdaVypocet.SumaNaUplatnenieOPZP = lMzdaA.VymeriavaciZakladZP
                    Else
                        lMzdaVypocet.DalsiePrijmy = lMzdaA.VymeriavaciZakladZP
                    End If

                    lMzdaVypocet.OPZP = lMzdaA.OPZP

                    ' Supplementary pension lines become child rows of the new row, with the
                    ' tPamDDS record reloaded by Oid in this unit of work.
                    If DictPamDDSVypocet.ContainsKey(lPracovnyPomer) AndAlso DictPamDDSVypocet(lPracovnyPomer).Count > 0 Then
                        For Each lPamDDSVypocet In DictPamDDSVypocet(lPracovnyPomer)
                            Dim lPamDDSV = New tPamDDSVypocet(UOW)
                            lPamDDSV.PamMzdyVypocet = lMzdaVypocet
                            lPamDDSV.iRok = Rok
                            lPamDDSV.iMesiac = Mesiac
                            lPamDDSV.VymeriavaciZaklad = lPamDDSVypocet.VymeriavaciZaklad
                            lPamDDSV.CiastkaZamestnanec = lPamDDSVypocet.CiastkaZamestnanec
                            lPamDDSV.CiastkaZamestnavatel = lPamDDSVypocet.CiastkaZamestnavatel
                            lPamDDSV.VynimkaPrispevku = lPamDDSVypocet.VynimkaPrispevku
                            lPamDDSV.PamDDS = UOW.FindObject(Of tPamDDS)(CriteriaOperator.Parse("Oid=?", lPamDDSVypocet.PamDDsOid))
                            lMzdaVypocet.DDSVypocitane.Add(lPamDDSV)
                        Next
                    End If
                    ' Each calculated deduction becomes a child row linked to the new row and to
                    ' the tPamZrazky record reloaded by Oid.
                    If DictPamZrazky.ContainsKey(lPracovnyPomer) Then
                        For Each lPamZrazky In DictPamZrazky(lPracovnyPomer)
                            Dim lPamZrazkyVypocet As New tPamZrazkyVypocet(UOW)
                            lPamZrazkyVypocet.PamMzdyVypocet = lMzdaVypocet
                            lPamZrazkyVypocet.ZrazkaZaPracPomer = lPamZrazky.Zrazka
                            lPamZrazkyVypocet.EvidovanaZrazka = UOW.FindObject(Of tPamZrazky)(CriteriaOperator.Parse("Oid=?", lPamZrazky.ZrazkaOid))
                            lMzdaVypocet.Zrazky.Add(lPamZrazkyVypocet)
                        Next
                    End If


                    ' Health-insurer notifications are recreated as new persistent objects in this
                    ' unit of work. Contract, employee and insurer come from the loaded contract,
                    ' and the other fields from the in-memory entry.
                    If DictPamOznamenieZP.ContainsKey(lPracovnyPomer) Then
                        For Each lPamOznamenieZP In DictPamOznamenieZP(lPracovnyPomer)
                            Dim lPamOznZP As New tPamOznamenieZP(UOW) With {.Datum = lPamOznamenieZP.Datum,
                                                .DatumVytvoreniaZaznamu = lPamOznamenieZP.DatumVytvoreniaZaznamu,
                                                .Identifikator = lPamOznamenieZP.Identifikator,
                                                .Kod = lPamOznamenieZP.Kod,
                                                .iMesiac = lPamOznamenieZP.Mesiac,
                                                .Platnost = lPamOznamenieZP.Platnost,
                                                .PracovnyPomer = lPracPomer,
                                                .PracPomerOid = lPamOznamenieZP.PracPomerOid,
                                                .iRok = lPamOznamenieZP.Rok,
                                                .SposobZadania = lPamOznamenieZP.SposobZadania,
                                                .Typ = lPamOznamenieZP.Typ,
                                                .Zamestnanec = lPracPomer.Zamestnanec,
                                                .ZamestnanecOid = lPamOznamenieZP.ZamestnanecOid,
                                                .ZdravotnaPoistovna = lPracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist}
                        Next
                    End If
                    ' Each social-insurance recalculation entry becomes a new row with old and new
                    ' contributions and bases, added to SpatnyPrepocetOdvodov of the new row.
                    If DictPamMzdySpatnyPrepocetOdvodovSP.ContainsKey(lPracovnyPomer) Then
                        For Each lDictPamSPO In DictPamMzdySpatnyPrepocetOdvodovSP(lPracovnyPomer)
                            Dim lPamSPO As New tPamMzdySpatnyPrepocetOdvodov(UOW)
                            lPamSPO.PamMzdyVypocet = lMzdaVypocet
                            lPamSPO.PracovnyPomer = lPracPomer
                            lPamSPO.Mesiac = lDictPamSPO.Mesiac
                            lPamSPO.Rok = lDictPamSPO.Rok
                            lPamSPO.DatumZmeny = lDictPamSPO.DatumZmeny

                            lPamSPO.ZdravotnyStavOld = lDictPamSPO.ZdravotnyStavOld
                            lPamSPO.ZdravotnyStavNew = lDictPamSPO.ZdravotnyStavNew

                            lPamSPO.NpOdvodZamestnavatelOld = lDictPamSPO.NpOdvodZamestnavatelOld
                            lPamSPO.NpOdvodZamestnanecOld = lDictPamSPO.NpOdvodZamestnanecOld
                            lPamSPO.SpOdvodZamestnavatelOld = lDictPamSPO.SpOdvodZamestnavatelOld
                            lPamSPO.SpOdvodZamestnanecOld = lDictPamSPO.SpOdvodZamestnanecOld
                            lPamSPO.OspOdvodZamestnanecOld = lDictPamSPO.OspOdvodZamestnanecOld
                            lPamSPO.IpOdvodZamestnavatelOld = lDictPamSPO.IpOdvodZamestnavatelOld
                            lPamSPO.IpOdvodZamestnanecOld = lDictPamSPO.IpOdvodZamestnanecOld
                            lPamSPO.PvnOdvodZamestnavatelOld = lDictPamSPO.PvnOdvodZamestnavatelOld
                            lPamSPO.PvnOdvodZamestnanecOld = lDictPamSPO.PvnOdvodZamestnanecOld

                            lPamSPO.PfpOdvodZamestnavatelOld = lDictPamSPO.PfpOdvodZamestnavatelOld
                            lPamSPO.UpOdvodZamestnavatelOld = lDictPamSPO.UpOdvodZamestnavatelOld
                            lPamSPO.GpOdvodZamestnavatelOld = lDictPamSPO.GpOdvodZamestnavatelOld

                            lPamSPO.RfsOdvodZamestnavatelOld = lDictPamSPO.RfsOdvodZamestnavatelOld

                            lPamSPO.NpOdvodZamestnavatelNew = lDictPamSPO.NpOdvodZamestnavatelNew
                            lPamSPO.NpOdvodZamestnanecNew = lDictPamSPO.NpOdvodZamestnanecNew
                            lPamSPO.SpOdvodZamestnavatelNew = lDictPamSPO.SpOdvodZamestnavatelNew
                            lPamSPO.SpOdvodZamestnanecNew = lDictPamSPO.SpOdvodZamestnanecNew
                            lPamSPO.IpOdvodZamestnavatelNew = lDictPamSPO.IpOdvodZamestnavatelNew
                            lPamSPO.IpOdvodZamestnanecNew = lDictPamSPO.IpOdvodZamestnanecNew
                            lPamSPO.PvnOdvodZamestnavatelNew = lDictPamSPO.PvnOdvodZamestnavatelNew
                            lPamSPO.PvnOdvodZamestnanecNew = lDictPamSPO.PvnOdvodZamestnanecNew

                            lPamSPO.PfpOdvodZamestnavatelNew = lDictPamSPO.PfpOdvodZamestnavatelNew
                            lPamSPO.UpOdvodZamestnavatelNew = lDictPamSPO.UpOdvodZamestnavatelNew
                            lPamSPO.GpOdvodZamestnavatelNew = lDictPamSPO.GpOdvodZamestnavatelNew


                            lPamSPO.RfsOdvodZamestnavatelNew = lDictPamSPO.RfsOdvodZamestnavatelNew

                            lPamSPO.VymeriavaciZakladNPZamestnanec = lDictPamSPO.VymeriavaciZakladNPZamestnanec
                            lPamSPO.VymerZakladNPZamestnavatel = lDictPamSPO.VymerZakladNPZamestnavatel
                            lPamSPO.VymeriavaciZakladSPZamestnanec = lDictPamSPO.VymeriavaciZakladSPZamestnanec
                            lPamSPO.VymerZakladSPZamestnavatel = lDictPamSPO.VymerZakladIPZamestnavatel
                            lPamSPO.VymeriavaciZakladIPZamestnanec = lDictPamSPO.VymeriavaciZakladIPZamestnanec
                            lPamSPO.VymerZakladIPZamestnavatel = lDictPamSPO.VymerZakladIPZamestnavatel
                            lPamSPO.VymeriavaciZakladPvNZamestnanec = lDictPamSPO.VymeriavaciZakladPvnZamestnanec
                            lPamSPO.VymerZakladPvNZamestnavatel = lDictPamSPO.VymerZakladPvNZamestnavatel
                            lPamSPO.VymerZakladPfpZamestnavatel = lDictPamSPO.VymerZakladPfpZamestnavatel

                            lPamSPO.VymerZakladUPZamestnavatel = lDictPamSPO.VymerZakladUPZamestnavatel
                            lPamSPO.VymerZakladGPZamestnavatel = lDictPamSPO.VymerZakladGPZamestnavatel

                            lPamSPO.VymerZakladRFSZamestnavatel = lDictPamSPO.VymerZakladRFSZamestnavatel

                            lMzdaVypocet.SpatnyPrepocetOdvodov.Add(lPamSPO)

                        Next
                    End If
                    ' A health-insurance recalculation first looks for a stored
                    ' tPamMzdySpatnyPrepocetOdvodov of the same contract, month and year and
                    ' updates it. A new row is created only when none is found.
                    If DictPamMzdySpatnyPrepocetOdvodovZP.ContainsKey(lPracovnyPomer) Then
                        For Each lDictPamZPO In DictPamMzdySpatnyPrepocetOdvodovZP(lPracovnyPomer)
                            Dim lPamZPO As tPamMzdySpatnyPrepocetOdvodov = UOW.FindObject(Of tPamMzdySpatnyPrepocetOdvodov)(CriteriaOperator.Parse($"{NameOf(tPamMzdySpatnyPrepocetOdvodov.PracovnyPomer)}=? And {NameOf(tPamMzdySpatnyPrepocetOdvodov.Mesiac)}=? And {NameOf(tPamMzdySpatnyPrepocetOdvodov.Rok)}=?", lPracPomer.Oid, lDictPamZPO.Mesiac, lDictPamZPO.Rok))
                            If IsNothing(lPamZPO) Then
                                lPamZPO = New tPamMzdySpatnyPrepocetOdvodov(UOW)
                            End If
                            lPamZPO.PamMzdyVypocet = lMzdaVypocet
                            lPamZPO.PracovnyPomer = lPracPomer
                            lPamZPO.Mesiac = lDictPamZPO.Mesiac
                            lPamZPO.Rok = lDictPamZPO.Rok
                            lPamZPO.DatumZmeny = lDictPamZPO.DatumZmeny

                            lPamZPO.ZdravotnyStavOld = lDictPamZPO.ZdravotnyStavOld
                            lPamZPO.ZdravotnyStavNew = lDictPamZPO.ZdravotnyStavNew

                            lPamZPO.ZdravPoistZamestnavatelOld = lDictPamZPO.ZdravPoistZamestnavatelOld
                            lPamZPO.ZdravPoistZamestnanecOld = lDictPamZPO.ZdravPoistZamestnanecOld
                            lPamZPO.ZdravPoistZamestnanecDivOld = lDictPamZPO.ZdravPoistZamestnanecDivOld
                            lPamZPO.ZdravPoistZamestnavatelNew = lDictPamZPO.ZdravPoistZamestnavatelNew
                            lPamZPO.ZdravPoistZamestnanecNew = lDictPamZPO.ZdravPoistZamestnanecNew
                            lPamZPO.ZdravPoistZamestnanecDivNew = lDictPamZPO.ZdravPoistZamestnanecDivNew
                            lPamZPO.VymeriavaciZakladZP = lDictPamZPO.VymeriavaciZakladZP
                            lMzdaVypocet.SpatnyPrepocetOdvodov.Add(lPamZPO)
                        Next
                    End If

                    ' The row is saved before the sickness, wage-item and family records, which
                    ' are attached to the contract rather than to this row.
                    lMzdaVypocet.Save()
                    If in_ZobrazProgressBar Then
                        ' The progress text shows the name from the first entry under the outer
                        ' key, together with i and the number of outer keys.
                        AplikaciaWin.SplashUpdate($"Zamestnanec: {DictPamMzdyVypocet(lNastavenieMzdovejPolozky).Values.ElementAtOrDefault(0).ZamestnanecCeleMeno} ({i} z {DictPamMzdyVypocet.Count})", String.Empty, i, False)
                    End If
                    ' Calculated sickness periods are added to the contract's Nemoc collection
                    ' with the current Mesiac and Rok.
                    If DictPamNemocVypocet.ContainsKey(lPracovnyPomer) Then
                        For Each lPamNemocA As VypocetMzdy.PamNemocVypocet In DictPamNemocVypocet(lPracovnyPomer)
                            Dim lPamNemoc = New tPamNemocVypocet(UOW) With {.iMesiac = Mesiac, .iRok = Rok, .DatPamNepritOd = lPamNemocA.DatPamNepritOd, .DatPamNepritDo = lPamNemocA.DatPamNepritDo, .Do3KalDni = lPamNemocA.Do3KalDni, .Od4do10KalDni = lPamNemocA.Od4do10KalDni,
                                                   .Od11KalDni = lPamNemocA.Od11KalDni, .DniOd = lPamNemocA.DniOd, .DniDo = lPamNemocA.DniDo, .PracovneDni = lPamNemocA.PracovneDni, .DruhNepritomnosti = lPamNemocA.DruhNepritomnosti, .DennyVZ = lPamNemocA.DennyVZ, .NahradaPrijmu = lPamNemocA.NahradaPrijmu}
                            lPracPomer.Nemoc.Add(lPamNemoc)
                        Next
                    End If
                    ' Every in-memory item of the contract is stored under the current Mesiac and
                    ' Rok, whatever its own Rok and Mesiac. The wage-item definition is the one
                    ' VytvorAktualnuDefiniciuMzdovejPolozky returns for its Kod in this unit of
                    ' work.
                    If DictPamMzdyVypocetPolozky.ContainsKey(lPracovnyPomer) Then
                        For Each lPolozka In DictPamMzdyVypocetPolozky(lPracovnyPomer)
                            Dim lPamMzdyPolozka = New tPamMzdyVypocetPolozky(UOW) With {.iMesiac = Mesiac, .iRok = Rok, .MzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky(lPolozka.MzdovaPolozka.Kod, UOW, 0, 0), .Ciastka = lPolozka.Ciastka, .Zaklad = lPolozka.Zaklad}
                            lPracPomer.VypocitaneMzdovePolozky.Add(lPamMzdyPolozka)
                        Next
                    End If
                    ' Family tax-bonus rows keep the Mesiac and Rok of the in-memory entry, and
                    ' the family record is reloaded by Oid.
                    If DictPamRodinaVypocet.ContainsKey(lPracovnyPomer) Then
                        For Each lPamRodinaVypocet In DictPamRodinaVypocet(lPracovnyPomer)
                            Dim lPamRodinaV = New tPamRodinaVypocet(UOW) With {.BonusCiastka = lPamRodinaVypocet.BonusCiastka, .BonusDo = lPamRodinaVypocet.BonusDo, .BonusOd = lPamRodinaVypocet.BonusOd,
                                 .DanovyBonus = lPamRodinaVypocet.DanovyBonus, .iMesiac = lPamRodinaVypocet.Mesiac, .Rodina = UOW.FindObject(Of tPamRodina)(CriteriaOperator.Parse($"{NameOf(tPamRodina.Oid)}=?", lPamRodinaVypocet.Rodina.Oid)), .iRok = lPamRodinaVypocet.Rok, .VekDietata = lPamRodinaVypocet.VekDietata}

                            lPracPomer.RodinaVypocet.Add(lPamRodinaV)
                        Next
                    End If
                    ' Adjustment added to net pay. It starts from this contract's Mesiac
                    ' deviations whose parent item has HrubaMzda false, CistaMzda true and sign
                    ' "+". It then subtracts codes 802, 803, 804, 805, 812 and 8812 of that set,
                    ' the same kind with sign "-", codes 119 and 1136, and tax paid abroad.
                    ' Example: 100 - 30 (code 805) - 10 - 0 - 5 = 55.
                    Dim lDennyVZPas26 As Decimal = CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.Oid=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.RodicMzdovejPolozky)}.{NameOf(tPamMzdovaPolozka.HrubaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.RodicMzdovejPolozky)}.{NameOf(tPamMzdovaPolozka.CistaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.RodicMzdovejPolozky)}.{NameOf(tPamMzdovaPolozka.ZnamienkoPaska)}=?", lPracovnyPomer, Mesiac, False, True, "+")))
                    lDennyVZPas26 -= CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.Oid=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.RodicMzdovejPolozky)}.{NameOf(tPamMzdovaPolozka.HrubaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.RodicMzdovejPolozky)}.{NameOf(tPamMzdovaPolozka.CistaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.RodicMzdovejPolozky)}.{NameOf(tPamMzdovaPolozka.ZnamienkoPaska)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.Kod)} In ('802','803','804','805','812','8812')", lPracovnyPomer, Mesiac, False, True, "+")))
                    lDennyVZPas26 -= CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.Oid=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.RodicMzdovejPolozky)}.{NameOf(tPamMzdovaPolozka.HrubaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.RodicMzdovejPolozky)}.{NameOf(tPamMzdovaPolozka.CistaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.RodicMzdovejPolozky)}.{NameOf(tPamMzdovaPolozka.ZnamienkoPaska)}=?", lPracovnyPomer, Mesiac, False, True, "-")))
                    lDennyVZPas26 -= CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.Oid=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.Kod)} IN('119','1136')", lPracovnyPomer, Mesiac)))
                    lDennyVZPas26 -= lMzdaA.DanInyStat

                    lMzdaVypocet.DanInyStat = lMzdaA.DanInyStat

                    Dim lPolozkaM1_136 As Decimal = VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lPracPomer.Oid), "M1_136")

                    ' Employee-side contributions: health insurance with top-up and dividends, NP,
                    ' SP, OSP, IP, PvN, refunded premiums and the BPD amounts.
                    Dim lVymKomplOdvPom As Decimal = (((((((((((((lMzdaVypocet.ZdravotnePoistenieZamestnanec + lMzdaVypocet.DopocetDoMinPreZPZnec +
                                                                    lMzdaVypocet.ZdravotnePoistenieZamestnanecDividendy) + lMzdaVypocet.NpOdvodZamestnanec) + lMzdaVypocet.SpOdvodZamestnanec) +
                                                                    lMzdaVypocet.OspOdvodZamestnanec) + lMzdaVypocet.IpOdvodZamestnanec) + lMzdaVypocet.PvnOdvodZamestnanec) +
                                                                    lMzdaVypocet.VratenePoistneZPredchRokovZamestnanec) + lMzdaVypocet.ZdravotnePoistenieBPDZamestnanec) +
                                                                    lMzdaVypocet.NpOdvodBPDZamestnanec) + lMzdaVypocet.SpOdvodBPDZamestnanec) + lMzdaVypocet.OspOdvodBPDZamestnanec) +
                                                                    lMzdaVypocet.IpOdvodBPDZamestnanec) + lMzdaVypocet.PvnOdvodBPDZamestnanec)
                    ' Net wage = gross - employee contributions - tax - prior-period tax
                    ' correction + the deviation adjustment - non-cash benefits + items M1_136 and
                    ' M4_188.
                    Dim lMzdaCista As Decimal = lMzdaVypocet.HrubaMzda - lVymKomplOdvPom - lMzdaVypocet.Dan - lMzdaVypocet.DanOpravaMinObdobia + lDennyVZPas26 - lDovNepenaz + lPolozkaM1_136 + VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lPracPomer.Oid), "M4_188")
                    ' Net income also adds items M2_2188 and M2_C2188, then deviations coded 250
                    ' and 801 for this contract and month.
                    lMzdaVypocet.CistyPrijem = lMzdaCista + VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lPracPomer.Oid), "M2_2188") + VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lPracPomer.Oid), "M2_C2188")
                    lMzdaVypocet.CistyPrijem += CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.Kod)} IN ('250')", lPracovnyPomer, Mesiac)))
                    lMzdaVypocet.CistyPrijem += CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.Kod)} IN ('801')", lPracovnyPomer, Mesiac)))

                    ' Deviations coded 9501 for this contract and month are added to the payable
                    ' amount.
                    Dim lOdchylkaVplacPreddavok As Decimal = CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tPamPracovnyPomerOdchylka.Kod)} IN ('9501')", lPracovnyPomer, Mesiac)))

                    ' Payable = net income - M130 - deductions - employee DDS - SOLLATRA - other
                    ' deductions - advances + tax bonus + pay-only items + M2_701 + the 9501
                    ' deviations + M2_991. Example: net 1000, deductions 50, DDS 20, advances 100
                    ' and bonus 40, with the rest 0, give 870.
                    Dim lNaUcetNaVypl As Decimal = (((((((((((lMzdaVypocet.CistyPrijem - lPolozkaM130) - lMzdaA.ZrazkySpolu) -
                                                              lMzdaA.DDSZamestnanec) - lMzdaA.PrispevokSOLLATRA) - lMzdaA.OstatneZrazky) -
                                                              lMzdaA.Zalohy) + lMzdaA.DanovyBonus) + lDovOdpracNaVyplatu) + lPolozkaM2_701) + lOdchylkaVplacPreddavok) + lPolozkaM2_991)

                    'Ak je zamestnanec nastaveny na bankovy prevod, tak ja z neho kvoli narokovateľnym zrazkam, ktoré nevedel vysuzkovat, vsetko zo zarobku ak tam dostatok nie.
                    If lPracPomer.Parametre.NaUcet AndAlso lNaUcetNaVypl > 0 Then
                        ' Bank payout is used only when NaUcet is set and the amount is positive;
                        ' a zero or negative amount goes to NaVyplatu. On both paths M2_2188 is
                        ' taken back out, so it counts in CistyPrijem but not in the amount paid.
                        lMzdaVypocet.NaUcet = lNaUcetNaVypl
                        lMzdaVypocet.NaUcet -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lPracPomer.Oid), "M2_2188")
                    Else
                        ' The cash path sets NaUcet to 0 explicitly.
                        lMzdaVypocet.NaUcet = 0
                        lMzdaVypocet.NaVyplatu = lNaUcetNaVypl
                        lMzdaVypocet.NaVyplatu -= VratVypocitanuMzdovuPolozku(DictPamMzdyVypocetPolozky(lPracPomer.Oid), "M2_2188")
                    End If
                    If lNaUcetNaVypl < 0 Then
                        ' A negative payable amount is reported but the row is still stored.
                        ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, $"Zamestnanec má mínusovú výplatu, ({lNaUcetNaVypl} EUR)!", True, "")
                    End If

                    ' A Decimal set to Nothing is 0, so the liability stays 0 unless cash plus
                    ' bank payout is negative, in which case it holds that sum. Example: NaVyplatu
                    ' -35 and NaUcet 0 give -35.
                    Dim lZavazokZamestnanca As Decimal = Nothing

                    If lMzdaVypocet.NaVyplatu + lMzdaVypocet.NaUcet < 0 Then
                        lZavazokZamestnanca = lMzdaVypocet.NaVyplatu + lMzdaVypocet.NaUcet
                    End If

                    lMzdaVypocet.ZavazokZamestnanca = lZavazokZamestnanca
                    If lZavazokZamestnanca > 0 Then
                        ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, $"Záväzok zamestnanca je vo výške {lZavazokZamestnanca} EUR!", True, "")
                    End If


                    ' Set to 1 when any leave hours were taken this month, otherwise 0.
                    lMzdaVypocet.DovCerpAktMesiac = CDec(IIf(lMzdaVypocet.PocetHodinDovolenka > 0, 1, 0))

                    ' The contract is saved after its Nemoc, VypocitaneMzdovePolozky and
                    ' RodinaVypocet collections were extended above.
                    lPracPomer.Save()
                Next

                ' Advances once per outer key, after all of its contracts.
                i += 1
            Next

            ' One commit writes every object created in this run.
            UOW.CommitChanges()
            If in_ZobrazProgressBar Then
                AplikaciaWin.SplashClose(False)
            End If
        End Using

    End Sub


#End Region


End Class
End Namespace

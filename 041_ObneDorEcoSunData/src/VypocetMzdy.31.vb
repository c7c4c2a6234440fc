' Saves one month's finished payroll calculation. For each employee key in DictPamMzdyVypocet and
' each employment-relation key under it, a new tPamMzdyVypocet row is built from the in-memory
' record. On the way it derives excluded-period dates, health-insurance days, leave balances, the
' daily assessment base, net income and the bank/cash split. Other dictionaries keyed by relation
' Oid supply the child rows for each relation. Stored data is read through EditUOW, and all new
' objects are created in one local unit of work. That unit of work is committed once after both
' loops.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Runs through every computed relation and turns it into persistent rows. in_ZobrazProgressBar
    ''' only switches the splash screen on or off and does not change any computed value. Notices
    ''' raised on the way go through ZapisOznameniaPriVypocte and do not stop the loop.
    ''' </summary>
    Public Sub UlozPamMzdyVypocet(ByVal in_ZobrazProgressBar As Boolean)
        ' strNepritOd starts as Nothing and strNepritDo as an empty string. Both are reset for
        ' each relation and later end up in VylucDobyObdobieOd and VylucDobyObdobieDo. VB's string
        ' = treats Nothing and "" alike, so either start value is stored as Nothing.
        Dim strNepritOd As String = Nothing, strNepritDo As String = String.Empty
        ' Holds the value stored as VylucDobyTrva. It stays 0 unless the absence checks set it to
        ' 1.
        Dim iPocDni As Integer = 0

        ' Every new row and every lookup whose result is assigned to a new row goes through this
        ' unit of work. XPO objects belong to one session, so mixing sessions would not work.
        ' Leaving the Using block without reaching CommitChanges discards all the work.
        Using UOW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)
            ' Counts employees, not relations, for the progress text. It is raised only after all
            ' of an employee's relations are done.
            Dim i As Integer = 1

            ' The splash total is the number of employee entries, which matches how i is advanced.
            If in_ZobrazProgressBar Then AplikaciaWin.SplashInit(Me.DictPamMzdyVypocet.Values.Count, "Ukladajú sa vypočítané mzdy", String.Empty, String.Empty, True, False)

            ' Under the Nove24 licence mode, processed relations are counted against
            ' PocetZakupenychLicencii.
            If Licencie.Nove24 Then
                ' Starts the counter at the number of tPamMzdyVypocet rows already stored in
                ' EditUOW for this Mesiac and Rok. Each relation processed in this run then adds
                ' one to it.
                Me.PocetSpracovanychZaznamov = (From x As tPamMzdyVypocet In New XPQuery(Of tPamMzdyVypocet)(Me.EditUOW, True) _
                                                Where x.Mesiac = Mesiac And x.Rok = Rok).Count()
            End If

            ' Outer loop over employee Oids. Each value is a further dictionary keyed by relation
            ' Oid, holding that relation's computed record.
            For Each kvpZamestnanec As Guid In DictPamMzdyVypocet.Keys
                ' Called once per employee with the same unit of work, before any of that
                ' employee's relations are saved.
                Me.SkontrolujOdpracovaneHodiny(UOW, kvpZamestnanec)

                ' True until the first relation that is still active at the start of the month has
                ' been handled. That relation alone receives the employee-wide day totals.
                Dim bPrvyPPP As Boolean = True

                ' Inner loop over the employee's relation Oids. Each one yields exactly one
                ' tPamMzdyVypocet row unless the licence limit skips it.
                For Each kvpPracPomer As Guid In DictPamMzdyVypocet(kvpZamestnanec).Keys
                    ' Resets the excluded-period values so a date found for one relation does not
                    ' carry over to the next.
                    strNepritOd = Nothing
                    strNepritDo = String.Empty
                    iPocDni = 0

                    ' Loads the relation in the local unit of work. The rest of the iteration
                    ' dereferences ppp, so each key is expected to match a stored relation.
                    Dim ppp As tPamPracovnyPomer = UOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Oid=?", kvpPracPomer))

                    If Licencie.Nove24 Then
                        ' Counts this relation before the limit check. With 10 rows already stored
                        ' and a limit of 12, the 11th and 12th relations pass and the 13th is
                        ' skipped.
                        Me.PocetSpracovanychZaznamov += 1

                        If Me.PocetSpracovanychZaznamov > Me.PocetZakupenychLicencii Then
                            ' A skipped relation gets only a notice. No calculation row, child
                            ' rows or ppp.Save are produced for it.
                            Me.ZapisOznameniaPriVypocte(ppp, Me.Rok, Me.Mesiac, "Prekročený počet zakúpených licencií!", True, "")
                            ' Continue For here continues the inner loop, so the next relation of
                            ' the same employee is still tried.
                            Continue For
                        End If
                    End If

                    ' Created in UOW, so the unit of work tracks it and persists it at commit.
                    Dim PamMzdyVypocet As tPamMzdyVypocet = New tPamMzdyVypocet(UOW)
                    ' The computed values for this employee and relation, copied field by field
                    ' below. A few of its own fields are also overwritten, such as
                    ' DennyVymeriavaciZaklad.
                    Dim PamMzdyVYpocetRecord As VypocetMzdy.PamMzdyVypocet = Me.DictPamMzdyVypocet(kvpZamestnanec)(kvpPracPomer)
                    Dim iCount As Integer = 0

                    ' The absence checks run only for employees born before 1 January 1985.
                    ' strNepritOd was just reset, so the first part of the test holds here.
                    If Information.IsNothing(strNepritOd) AndAlso ppp.Zamestnanec.DatumNarodenia < New Date(1985, 1, 1) Then
                        'v mes v ktorom vypocitava mzdy skontroluj PN, ak zamestnanec odisiel (Materské, Otcovské, Otcovské BD, Rodičovská) do PN za konrétny mesiac
                        Dim dtmOd As Date = New Date(Me.Rok, Me.Mesiac, 1)
                        ' If Mesiac equals PamCas_PVsNahradouNesledovane, this is 1 January of the
                        ' next year. Otherwise it is the first day of Mesiac+1 in the same year.
                        ' For Rok 2023 and Mesiac 4 (when that is not the constant), it is
                        ' 1.5.2023.
                        Dim dtmDo As Date = New Date(IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, Me.Rok + 1, Me.Rok), IIf(Me.Mesiac = PamCas_PVsNahradouNesledovane, 1, Me.Mesiac + 1), 1)

                        ' Moves back one day to the last day of the processed month, e.g. 1.5.2023
                        ' becomes 30.4.2023. With dtmOd this gives the month as a closed range.
                        dtmDo = dtmDo.AddDays(-1)

                        'kontrola Materskej
                        Dim objPNMaterske As tPamNepritomnost = CType(UOW.FindObject(GetType(tPamNepritomnost), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)}>=? Or IsNull({NameOf(tPamNepritomnost.ObdobieDo)}))", ppp.Oid, enumDruhNepritomnosti.Materské, dtmDo, dtmOd)), tPamNepritomnost)
                        ' This and the three neighbouring queries look for an absence of one kind
                        ' on the relation that overlaps the month. It must start no later than
                        ' dtmDo and end no earlier than dtmOd, or have no end. FindObject yields
                        ' the first such object or Nothing.
                        Dim objPNOtcovske As tPamNepritomnost = CType(UOW.FindObject(GetType(tPamNepritomnost), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)}>=? Or IsNull({NameOf(tPamNepritomnost.ObdobieDo)}))", ppp.Oid, enumDruhNepritomnosti.Otcovské_materské, dtmDo, dtmOd)), tPamNepritomnost)
                        Dim objPNOtcovskeBD As tPamNepritomnost = CType(UOW.FindObject(GetType(tPamNepritomnost), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)}>=? Or IsNull({NameOf(tPamNepritomnost.ObdobieDo)}))", ppp.Oid, enumDruhNepritomnosti.Otcovské_materské_bezDavky, dtmDo, dtmOd)), tPamNepritomnost)
                        Dim objPNRodikovskaDovolenka As tPamNepritomnost = CType(UOW.FindObject(GetType(tPamNepritomnost), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)}>=? Or IsNull({NameOf(tPamNepritomnost.ObdobieDo)}))", ppp.Oid, enumDruhNepritomnosti.Rodičovská_dovolenka, dtmDo, dtmOd)), tPamNepritomnost)
                        ' Nothing for a Date is the minimum date. The later "<> Nothing" tests
                        ' therefore mean "a date has been set".
                        Dim datNarodeniaDietata As Date = Nothing

                        ' Only parental leave, with none of the other three kinds, counts as an
                        ' excluded period lasting through the month (iPocDni 1). The exception is
                        ' when the leave ends in this month.
                        If Not objPNRodikovskaDovolenka Is Nothing AndAlso objPNMaterske Is Nothing AndAlso objPNOtcovske Is Nothing AndAlso objPNOtcovskeBD Is Nothing Then
                            iPocDni = 1

                            ' Checks that the parental leave has an end date at all. An open-ended
                            ' leave keeps iPocDni at 1.
                            If objPNRodikovskaDovolenka.ObdobieDo <> Nothing Then
                                If objPNRodikovskaDovolenka.ObdobieDo.Month = Me.Mesiac AndAlso objPNRodikovskaDovolenka.ObdobieDo.Year = Me.Rok Then
                                    iPocDni = 0
                                    ' The leave ends this month, so its end date becomes the
                                    ' "from" value and the duration flag is cleared. An end on
                                    ' 12.4.2023 for April 2023 stores "12.04.2023".
                                    strNepritOd = objPNRodikovskaDovolenka.ObdobieDo.ToString("dd.MM.yyyy")
                                End If
                            End If
                        ElseIf Not objPNMaterske Is Nothing AndAlso objPNRodikovskaDovolenka Is Nothing Then
                            ' Maternity without parental leave. The child's birth date decides the
                            ' result, and a missing birth date leaves both values untouched.
                            If objPNMaterske.DatumNarodeniaDietata <> Nothing Then
                                If objPNMaterske.DatumNarodeniaDietata.Month = Me.Mesiac AndAlso objPNMaterske.DatumNarodeniaDietata.Year = Me.Rok Then
                                    ' Birth in the processed month gives a start date and no
                                    ' duration flag. For example, 5.4.2023 in April 2023 gives
                                    ' "05.04.2023".
                                    strNepritOd = objPNMaterske.DatumNarodeniaDietata.ToString("dd.MM.yyyy")
                                ElseIf objPNMaterske.DatumNarodeniaDietata <> Nothing AndAlso objPNMaterske.DatumNarodeniaDietata < New Date(Me.Rok, Me.Mesiac, 1) Then
                                    ' Birth before the month means the period already runs
                                    ' throughout it. A birth date after the month sets nothing.
                                    iPocDni = 1
                                End If
                            End If
                        ElseIf (Not objPNOtcovske Is Nothing OrElse Not objPNOtcovskeBD Is Nothing) AndAlso objPNRodikovskaDovolenka Is Nothing Then
                            ' Paternity with benefit is preferred. The variant without benefit
                            ' supplies the date only when the first was not found. The maternity
                            ' branch above is tested first, so it wins when both maternity and
                            ' paternity absences exist.
                            If Not objPNOtcovske Is Nothing Then
                                datNarodeniaDietata = objPNOtcovske.DatumNarodeniaDietata
                            Else
                                datNarodeniaDietata = objPNOtcovskeBD.DatumNarodeniaDietata
                            End If

                            ' Same rule as for maternity: birth this month sets the date, birth
                            ' before the month sets iPocDni to 1.
                            If datNarodeniaDietata <> Nothing Then
                                If datNarodeniaDietata.Month = Me.Mesiac AndAlso datNarodeniaDietata.Year = Me.Rok Then
                                    strNepritOd = datNarodeniaDietata.ToString("dd.MM.yyyy")
                                ElseIf datNarodeniaDietata <> Nothing AndAlso datNarodeniaDietata < New Date(Me.Rok, Me.Mesiac, 1) Then
                                    iPocDni = 1
                                End If
                            End If
                        ElseIf Not objPNMaterske Is Nothing AndAlso Not objPNRodikovskaDovolenka Is Nothing Then
                            ' Maternity together with parental leave defaults to a period lasting
                            ' through the month.
                            iPocDni = 1

                            ' Only when the birth and the end of the parental leave both fall in
                            ' this month are both dates stored. In that case the flag is cleared,
                            ' e.g. birth 3.4.2023 and leave end 28.4.2023 give "03.04.2023" and
                            ' "28.04.2023".
                            If objPNMaterske.DatumNarodeniaDietata <> Nothing AndAlso objPNMaterske.DatumNarodeniaDietata.Month = Me.Mesiac AndAlso objPNMaterske.DatumNarodeniaDietata.Year = Me.Rok AndAlso objPNRodikovskaDovolenka.ObdobieDo <> Nothing AndAlso objPNRodikovskaDovolenka.ObdobieDo.Month = Me.Mesiac AndAlso objPNRodikovskaDovolenka.ObdobieDo.Year = Me.Rok Then
                                strNepritOd = objPNMaterske.DatumNarodeniaDietata.ToString("dd.MM.yyyy")
                                strNepritDo = objPNRodikovskaDovolenka.ObdobieDo.ToString("dd.MM.yyyy")
                                iPocDni = 0
                            End If
                        ElseIf (Not objPNOtcovske Is Nothing OrElse Not objPNOtcovskeBD Is Nothing) AndAlso Not objPNRodikovskaDovolenka Is Nothing Then
                            ' Paternity (either kind) together with parental leave follows the
                            ' same pattern as the maternity case above.
                            iPocDni = 1

                            If Not objPNOtcovske Is Nothing Then
                                datNarodeniaDietata = objPNOtcovske.DatumNarodeniaDietata
                            Else
                                datNarodeniaDietata = objPNOtcovskeBD.DatumNarodeniaDietata
                            End If

                            ' Both dates must be set and must lie in the processed month,
                            ' otherwise the default of 1 stands.
                            If datNarodeniaDietata <> Nothing AndAlso datNarodeniaDietata.Month = Me.Mesiac AndAlso datNarodeniaDietata.Year = Me.Rok AndAlso objPNRodikovskaDovolenka.ObdobieDo <> Nothing AndAlso objPNRodikovskaDovolenka.ObdobieDo.Month = Me.Mesiac AndAlso objPNRodikovskaDovolenka.ObdobieDo.Year = Me.Rok Then
                                strNepritOd = datNarodeniaDietata.ToString("dd.MM.yyyy")
                                strNepritDo = objPNRodikovskaDovolenka.ObdobieDo.ToString("dd.MM.yyyy")
                                iPocDni = 0
                            End If
                        End If

                        ' Whichever branch ran, a stored date always means iPocDni 0. A duration
                        ' of 1 and a date are never saved together.
                        If Not String.IsNullOrEmpty(strNepritOd) OrElse Not String.IsNullOrEmpty(strNepritDo) Then iPocDni = 0
                    End If

                    ' Fixed-term relations get a warning when their end date is near.
                    If ppp.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Určitú Then
                        Dim datOd As Date = New Date(Me.Rok, Me.Mesiac, 1)
                        ' The window runs from the first day of this month to the last day of the
                        ' next one. For April 2023 that is 1.4.2023 to 31.5.2023.
                        Dim datDo As Date = datOd.AddMonths(2)

                        datDo = datDo.AddDays(-1)

                        ' An end date anywhere in that two-month window, boundaries included,
                        ' raises the notice.
                        If ppp.DobaUrcitaDo >= datOd AndAlso ppp.DobaUrcitaDo <= datDo Then
                            ' Passes False, whereas the licence, missing-workload, negative-pay
                            ' and liability notices pass True.
                            Me.ZapisOznameniaPriVypocte(ppp, Me.Rok, Me.Mesiac, String.Format("Pracovny pomer uzatvorený na dobu určitú do: {0}!", ppp.DobaUrcitaDo.ToString("dd.MM.yyyy")), False, "")
                        End If
                    End If

                    'Fond - strava
                    PamMzdyVypocet.PrekrMaxPreDLNO = PamMzdyVYpocetRecord.PrekrMaxPreDLNO
                    ' From here most fields are copied unchanged from the computed record, so
                    ' changes to their values belong in the calculation that fills
                    ' DictPamMzdyVypocet.
                    PamMzdyVypocet.Fond = PamMzdyVYpocetRecord.Fond
                    PamMzdyVypocet.FondDni = PamMzdyVYpocetRecord.FondDni

                    ' Each save produces a row with a fresh Guid.
                    PamMzdyVypocet.Oid = Guid.NewGuid

                    'zaciatok mesiaca, za ktory sa vypocet robi
                    PamMzdyVypocet.Rok = Me.Rok
                    ' Rok and Mesiac mark the period the row belongs to. The licence count at the
                    ' start of the method filters on the same pair.
                    PamMzdyVypocet.Mesiac = Me.Mesiac

                    'Prac. pomer
                    PamMzdyVypocet.PracPomer = ppp

                    'Vsetky vypocitane udaje
                    PamMzdyVypocet.Dan = PamMzdyVYpocetRecord.Dan
                    ' Long straight copy of taxes, contributions and assessment bases from the
                    ' record. Property names differ slightly in a few places, e.g. ManualneZmenene
                    ' goes to ManualneZmenenaPolozka.
                    PamMzdyVypocet.DanOpravaMinObdobia = PamMzdyVYpocetRecord.DanOpravaMinObdobia
                    PamMzdyVypocet.DDSZamestnanec = PamMzdyVYpocetRecord.DDSZamestnanec
                    PamMzdyVypocet.DDSZamestnavatel = PamMzdyVYpocetRecord.DDSZamestnavatel
                    PamMzdyVypocet.DniNahradaPrijmu = PamMzdyVYpocetRecord.DniNahradaPrijmu
                    PamMzdyVypocet.GpOdvodZamestnavatel = PamMzdyVYpocetRecord.GpOdvodZamestnavatel
                    PamMzdyVypocet.HrubaMzda = PamMzdyVYpocetRecord.HrubaMzda
                    PamMzdyVypocet.IpOdvodZamestnanec = PamMzdyVYpocetRecord.IpOdvodZamestnanec
                    PamMzdyVypocet.IpOdvodZamestnavatel = PamMzdyVYpocetRecord.IpOdvodZamestnavatel
                    PamMzdyVypocet.ManualneZmenenaPolozka = PamMzdyVYpocetRecord.ManualneZmenene
                    PamMzdyVypocet.NpOdvodZamestnanec = PamMzdyVYpocetRecord.NpOdvodZamestnanec
                    PamMzdyVypocet.NpOdvodZamestnavatel = PamMzdyVYpocetRecord.NpOdvodZamestnavatel
                    PamMzdyVypocet.OdpracovaneDni = PamMzdyVYpocetRecord.OdpracovaneDni
                    PamMzdyVypocet.OdpracovaneHodiny = PamMzdyVYpocetRecord.OdpracovaneHodiny
                    PamMzdyVypocet.NadcasHodEvidencia = PamMzdyVYpocetRecord.NadcasHodEvidencia
                    PamMzdyVypocet.DovolenkaNarokZadane = PamMzdyVYpocetRecord.DovolenkaNarokZadane
                    PamMzdyVypocet.PocetHodNahrZaSviatok = PamMzdyVYpocetRecord.PocetHodNahrZaSviatok
                    PamMzdyVypocet.OstatneZrazky = PamMzdyVYpocetRecord.OstatneZrazky
                    PamMzdyVypocet.PnOsetrovMater = PamMzdyVYpocetRecord.PnOsetrovMater
                    PamMzdyVypocet.Otcovske_Materske = PamMzdyVYpocetRecord.Otcovske_Materske
                    PamMzdyVypocet.OtcovskeBezDavky = PamMzdyVYpocetRecord.OtcovskeBezDavky
                    ' Taken from the class field, not from the per-relation record, so every
                    ' relation saved in this run gets the same value.
                    PamMzdyVypocet.DniOtcovskeBezDavky = Me.DniOtcovskeBezDavky
                    PamMzdyVypocet.PocetHodinDovolenka = PamMzdyVYpocetRecord.PocetHodinDovolenka
                    PamMzdyVypocet.PriemerNaNahradu = PamMzdyVYpocetRecord.PriemerNaNahradu
                    PamMzdyVypocet.PriemerPrekazky80perc = PamMzdyVYpocetRecord.PriemerPrekazky80Perc
                    PamMzdyVypocet.PrispevokSOLLATRA = PamMzdyVYpocetRecord.PrispevokSOLLATRA
                    PamMzdyVypocet.Prvy = PamMzdyVYpocetRecord.Prvy
                    PamMzdyVypocet.PvnOdvodZamestnanec = PamMzdyVYpocetRecord.PvnOdvodZamestnanec
                    PamMzdyVypocet.PvnOdvodZamestnavatel = PamMzdyVYpocetRecord.PvnOdvodZamestnavatel
                    PamMzdyVypocet.PfpOdvodZamestnavatel = PamMzdyVYpocetRecord.PfpOdvodZamestnavatel
                    PamMzdyVypocet.RfsOdvodZamestnavatel = PamMzdyVYpocetRecord.RfsOdvodZamestnavatel
                    PamMzdyVypocet.SpOdvodZamestnanec = PamMzdyVYpocetRecord.SpOdvodZamestnanec
                    PamMzdyVypocet.OspOdvodZamestnanec = PamMzdyVYpocetRecord.OspOdvodZamestnanec
                    PamMzdyVypocet.SpOdvodZamestnavatel = PamMzdyVYpocetRecord.SpOdvodZamestnavatel
                    PamMzdyVypocet.Sviatky = PamMzdyVYpocetRecord.Sviatky
                    PamMzdyVypocet.UpOdvodZamestnavatel = PamMzdyVYpocetRecord.UpOdvodZamestnavatel
                    PamMzdyVypocet.Uzamknute = PamMzdyVYpocetRecord.Uzamknute
                    PamMzdyVypocet.VymerZakladGPZamestnavatel = PamMzdyVYpocetRecord.VymerZakladGPZamestnavatel
                    PamMzdyVypocet.VymeriavaciZakladIPZamestnanec = PamMzdyVYpocetRecord.VymeriavaciZakladIPZamestnanec
                    PamMzdyVypocet.VymerZakladIPZamestnavatel = PamMzdyVYpocetRecord.VymerZakladIPZamestnavatel
                    PamMzdyVypocet.VymeriavaciZakladNPZamestnanec = PamMzdyVYpocetRecord.VymeriavaciZakladNPZamestnanec
                    PamMzdyVypocet.VymerZakladNPZamestnavatel = PamMzdyVYpocetRecord.VymerZakladNPZamestnavatel
                    PamMzdyVypocet.VymeriavaciZakladPvNZamestnanec = PamMzdyVYpocetRecord.VymeriavaciZakladPvnZamestnanec
                    PamMzdyVypocet.VymerZakladPvNZamestnavatel = PamMzdyVYpocetRecord.VymerZakladPvNZamestnavatel
                    PamMzdyVypocet.VymerZakladPfpZamestnavatel = PamMzdyVYpocetRecord.VymerZakladPFPZamestnavatel
                    PamMzdyVypocet.VymerZakladRFSZamestnavatel = PamMzdyVYpocetRecord.VymerZakladRFSZamestnavatel
                    PamMzdyVypocet.VymeriavaciZakladSPZamestnanec = PamMzdyVYpocetRecord.VymeriavaciZakladSPZamestnanec
                    PamMzdyVypocet.VzOspZamestnanec = PamMzdyVYpocetRecord.VZOspZamestnanec
                    PamMzdyVypocet.VymerZakladSPZamestnavatel = PamMzdyVYpocetRecord.VymerZakladSPZamestnavatel
                    PamMzdyVypocet.VymerZakladUPZamestnavatel = PamMzdyVYpocetRecord.VymerZakladUPZamestnavatel
                    PamMzdyVypocet.VymeriavaciZakladZPDividendy = PamMzdyVYpocetRecord.VymeriavaciZakladZPDividendy
                    PamMzdyVypocet.VymeriavaciZakladZP = PamMzdyVYpocetRecord.VymeriavaciZakladZP
                    PamMzdyVypocet.VymeriavaciZakladZPztel = PamMzdyVYpocetRecord.VymeriavaciZakladZPztel
                    PamMzdyVypocet.ZdravotnePoistenieZamestnanecDividendy = PamMzdyVYpocetRecord.ZdravotnePoistenieZamestnanecDividendy
                    PamMzdyVypocet.ZdravotnePoistenieZamestnanec = PamMzdyVYpocetRecord.ZdravotnePoistenieZamestnanec
                    PamMzdyVypocet.DopocetDoMinPreZPZnec = PamMzdyVYpocetRecord.DopocetDoMinPreZPZnec
                    PamMzdyVypocet.ZdravotnePoistenieZamestnavatel = PamMzdyVYpocetRecord.ZdravotnePoistenieZamestnavatel
                    PamMzdyVypocet.OslobodeneZP13Plat = PamMzdyVYpocetRecord.OslobodeneZP13Plat
                    PamMzdyVypocet.OslobodeneZP14Plat = PamMzdyVYpocetRecord.OslobodeneZP14Plat
                    PamMzdyVypocet.ZrazkySpolu = PamMzdyVYpocetRecord.ZrazkySpolu
                    PamMzdyVypocet.NepravidelnyPrijem = PamMzdyVYpocetRecord.NepravidelnyPrijem
                    PamMzdyVypocet.VratenePoistneZPredchRokovZamestnanec = PamMzdyVYpocetRecord.VratenePoistneZPredchRokovZamestnanec
                    PamMzdyVypocet.ZdravotnePoistenieBPDZamestnanec = PamMzdyVYpocetRecord.ZdravotnePoistenieBPDZamestnanec
                    PamMzdyVypocet.NpOdvodBPDZamestnanec = PamMzdyVYpocetRecord.NpOdvodBPDZamestnanec
                    PamMzdyVypocet.SpOdvodBPDZamestnanec = PamMzdyVYpocetRecord.SpOdvodBPDZamestnanec
                    PamMzdyVypocet.OspOdvodBPDZamestnanec = PamMzdyVYpocetRecord.OspOdvodBPDZamestnanec
                    PamMzdyVypocet.IpOdvodBPDZamestnanec = PamMzdyVYpocetRecord.IpOdvodBPDZamestnanec
                    PamMzdyVypocet.PvnOdvodBPDZamestnanec = PamMzdyVYpocetRecord.PvnOdvodBPDZamestnanec

                    PamMzdyVypocet.VZSocPoistZtelPotravin = PamMzdyVYpocetRecord.VZSocPoistZtelPotravin
                    PamMzdyVypocet.NpOdvodZamestnavatelPot = PamMzdyVYpocetRecord.NpOdvodZamestnavatelPot
                    PamMzdyVypocet.SpOdvodZamestnavatelPot = PamMzdyVYpocetRecord.SpOdvodZamestnavatelPot
                    PamMzdyVypocet.IpOdvodZamestnavatelPot = PamMzdyVYpocetRecord.IpOdvodZamestnavatelPot
                    PamMzdyVypocet.PvnOdvodZamestnavatelPot = PamMzdyVYpocetRecord.PvnOdvodZamestnavatelPot
                    PamMzdyVypocet.PfpOdvodZamestnavatelPot = PamMzdyVYpocetRecord.PfpOdvodZamestnavatelPot
                    PamMzdyVypocet.RfsOdvodZamestnavatelPot = PamMzdyVYpocetRecord.RfsOdvodZamestnavatelPot

                    ' Meal allowance is the sum of Ciastka over this relation's items of the
                    ' current Rok and Mesiac whose code occurs within the literal
                    ' "972,M2972,M972". Each of those three codes qualifies.
                    PamMzdyVypocet.Stravne = Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And "972,M2972,M972".Contains(x.MzdovaPolozka.Kod)).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                    ' Contains matches any item code that has "M917" inside it, and all such items
                    ' of the current month are summed. The next four sums work the same way with
                    ' their own code fragments.
                    PamMzdyVypocet.PocetHodNadcas25Percent = Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Kod.Contains("M917")).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)

                    ' The annual tax settlement amount is the sum of the month's items whose code
                    ' contains "M964".
                    PamMzdyVypocet.RocneZuctovanieDane = Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Kod.Contains("M964")).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)

                    ' Codes containing "M2_964" and "M2_965" feed two separate fields. Neither
                    ' fragment occurs inside the other, so no item is counted in both.
                    PamMzdyVypocet.DanovyBonusRZD = Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Kod.Contains("M2_964")).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)
                    PamMzdyVypocet.ZamestnaneckaPremia = Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Kod.Contains("M2_965")).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)

                    'DB na uroky
                    PamMzdyVypocet.DanovyBonusNaUroky = Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Kod.Contains("M2_966")).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)

                    ' The record's PocDni is stored as the calendar days of the row.
                    PamMzdyVypocet.KalenarneDni = PamMzdyVYpocetRecord.PocDni

                    PamMzdyVypocet.DniStrajku = PamMzdyVYpocetRecord.PocDniStrajku

                    ' Sickness-insurance days and the probable daily assessment base are copied as
                    ' computed. This also holds for the limits on paid leave and
                    ' family-accompaniment days.
                    PamMzdyVypocet.PocetDniNemocenskehoPoistenia = PamMzdyVYpocetRecord.PocetDniNemocenskehoPoistenia
                    PamMzdyVypocet.PravdepodobnyDVZ = PamMzdyVYpocetRecord.PravdepodobnyDVZ
                    PamMzdyVypocet.PrepRocMaxDniPlateneVolno = PamMzdyVYpocetRecord.PrepRocMaxDniPlateneVolno
                    PamMzdyVypocet.PrepRocMaxDniSCR = PamMzdyVYpocetRecord.PrepRocMaxDniSCR
                    PamMzdyVypocet.PrepRocMaxDniSCR14dni = PamMzdyVYpocetRecord.PrepRocMaxDniSCR14dni
                    PamMzdyVypocet.ZamesSutazZdanena = PamMzdyVYpocetRecord.ZamesSutazZdanena

                    ' The second worked-hours and worked-days pair is stored as computed, separate
                    ' from OdpracovaneHodiny and OdpracovaneDni.
                    PamMzdyVypocet.OdpracHodiny2 = PamMzdyVYpocetRecord.OdpracHodiny2
                    PamMzdyVypocet.OdpracDni2 = PamMzdyVYpocetRecord.OdpracDni2

                    'nahr za PV ak je zapisany nenadchadzajuci dovecerny a nocny prac cas
                    PamMzdyVypocet.HodNahrPrijmuPracovne = PamMzdyVYpocetRecord.HodNahrPrijmuPracovne

                    'prispevok DDS zo socialneho poistenia
                    If ppp.Zamestnanec.ZaciatokSporeniaSOLLATRA <> Nothing Then
                        ' The contribution is taken only when ZaciatokSporeniaSOLLATRA is set. The
                        ' rate depends on the calculation year: 4 % from 2024 and in any year
                        ' not listed (including 2019 and 2020), 5.5 % in 2022 and 2023, 5.25 %
                        ' in 2021, 4.5 % in 2018 and 4.25 % in 2017. For example, a base of
                        ' 1500.00 in 2023 gives 82.50.
                        Select Case Me.Rok
                            ' Select Case takes the first matching case, so every year from 2024
                            ' on uses the first rate. Years not listed fall to Case Else.
                            Case >= 2024
                                PamMzdyVypocet.PrispevokSOLLATRAZoSP = Math.Round(PamMzdyVYpocetRecord.VymeriavaciZakladSPZamestnanec * CDbl(0.04), 2, MidpointRounding.AwayFromZero)

                            Case 2022, 2023
                                PamMzdyVypocet.PrispevokSOLLATRAZoSP = Math.Round(PamMzdyVYpocetRecord.VymeriavaciZakladSPZamestnanec * CDbl(0.055), 2, MidpointRounding.AwayFromZero)

                            Case 2021
                                PamMzdyVypocet.PrispevokSOLLATRAZoSP = Math.Round(PamMzdyVYpocetRecord.VymeriavaciZakladSPZamestnanec * CDbl(0.0525), 2, MidpointRounding.AwayFromZero)

                            Case 2018
                                PamMzdyVypocet.PrispevokSOLLATRAZoSP = Math.Round(PamMzdyVYpocetRecord.VymeriavaciZakladSPZamestnanec * CDbl(0.045), 2, MidpointRounding.AwayFromZero)

                            Case 2017
                                PamMzdyVypocet.PrispevokSOLLATRAZoSP = Math.Round(PamMzdyVYpocetRecord.VymeriavaciZakladSPZamestnanec * CDbl(0.0425), 2, MidpointRounding.AwayFromZero)

                            Case Else
                                PamMzdyVypocet.PrispevokSOLLATRAZoSP = Math.Round(PamMzdyVYpocetRecord.VymeriavaciZakladSPZamestnanec * CDbl(0.04), 2, MidpointRounding.AwayFromZero)

                        End Select
                    End If

                    ' The three leave-reduction absence counts are copied as computed.
                    PamMzdyVypocet.NepritomnostKratenieDovolenkyA = PamMzdyVYpocetRecord.NepritomnostKratenieDovA
                    PamMzdyVypocet.NepritomnostKratenieDovolenkyB = PamMzdyVYpocetRecord.NepritomnostKratenieDovB
                    PamMzdyVypocet.NepritomnostKratenieDovolenkyC = PamMzdyVYpocetRecord.NepritomnostKratenieDovC

                    'ak je prac. pomer ukonceny toto mesiaca alebo v danom mesiaci bol plný zdravotný výkaz, zdravotnému poisteniu sa priraďuja, až do posl. dňa mesiaca, dní plné, za ktoré sa odvádzajú príspevky na zdravotné poistenie
                    If ppp.Koniec Is Nothing OrElse ppp.Koniec = Nothing OrElse ppp.Koniec >= New Date(Me.Rok, Me.Mesiac, 1) Then
                        ' The relation has no end or ends on or after the first day of the month.
                        ' If it is the employee's first such relation, it takes the employee-wide
                        ' sickness and health-insurance day totals. Any later active relation gets
                        ' 0, so the totals appear on one row only.
                        PamMzdyVypocet.DniNemPoistZaPPSpolu = IIf(bPrvyPPP, PamMzdyVYpocetRecord.DniNemPoistSpoluZaPracPomery, 0)
                        PamMzdyVypocet.DniZdravotnePoistenie = IIf(bPrvyPPP, PamMzdyVYpocetRecord.DniZdravotnePoistenie, 0)

                        ' Cleared only in this branch. A relation that ended before the month does
                        ' not use up the "first" slot.
                        bPrvyPPP = False
                    Else
                        'nie je ukonceny PP a v danom mesiaci mal zamestnanec plne poistenie, tak mu do zdrav. vykazu dame plne dni, za ktore sa odvadzalo
                        'pridanie dni zdravotneho poistenia aj v pripade, ze zamestnanec dostaval len náhradu za PN, za ktoru sa odvadzalo zdravotne, ale je v PN v danom mesiaci
                        If PamMzdyVYpocetRecord.DniZdravotnePoistenie <> 0 AndAlso PamMzdyVYpocetRecord.HrubaMzda <> 0 AndAlso PamMzdyVYpocetRecord.TiezZaraditDoPrilVykazuZP Then
                            ' A relation ended before the month takes the health-insurance days
                            ' only when days, gross wage and the TiezZaraditDoPrilVykazuZP flag
                            ' are all present. Otherwise the field keeps whatever it had.
                            PamMzdyVypocet.DniZdravotnePoistenie = PamMzdyVYpocetRecord.DniZdravotnePoistenie
                        End If
                    End If

                    ' Applies when the month has sickness, care or maternity days or
                    ' income-compensation days but no worked days, and fewer insurance days than
                    ' those two counts combined. The days are then rebuilt from the absence
                    ' counts.
                    If (PamMzdyVYpocetRecord.PnOsetrovMater <> 0 OrElse PamMzdyVYpocetRecord.DniNahradaPrijmu <> 0) _
                        AndAlso PamMzdyVYpocetRecord.OdpracovaneDni = 0 _
                        AndAlso PamMzdyVYpocetRecord.DniZdravotnePoistenie < (PamMzdyVYpocetRecord.PnOsetrovMater + PamMzdyVYpocetRecord.DniNahradaPrijmu) Then
                        'PN z rôznych dôvodov behom mesiaca
                        PamMzdyVypocet.DniZdravotnePoistenie = CInt(PamMzdyVYpocetRecord.PnOsetrovMater) + CInt(PamMzdyVYpocetRecord.DniNahradaPrijmu)

                        ' The first relation's row also gets one extra day for each day from 1 to
                        ' PamCas_NariadeneVolno80PercZamestnavatelom that has a nonzero entry in
                        ' DictDniZdravotnehoPoistenia.
                        If PamMzdyVYpocetRecord.Prvy Then
                            'vykaz na prvy PP..
                            For iDen As Integer = 1 To PamCas_NariadeneVolno80PercZamestnavatelom
                                ' The lookup is by employee Oid, relation Oid and day number.
                                ' Those entries must therefore exist for a row flagged Prvy.
                                If Me.DictDniZdravotnehoPoistenia(ppp.Zamestnanec.Oid)(ppp.Oid)(iDen) <> 0 Then
                                    PamMzdyVypocet.DniZdravotnePoistenie += 1
                                End If
                            Next
                        End If
                    End If

                    'dni ZP nesmie presiahnut kalendarny pocet v mesiaci
                    If PamMzdyVypocet.DniZdravotnePoistenie > Me.lPoslednyDenVMesiaci.Day AndAlso ppp.Zaciatok <= Me.lPrvyDenVMesiaci AndAlso (ppp.Koniec Is Nothing OrElse ppp.Koniec = Nothing OrElse ppp.Koniec >= Me.lPoslednyDenVMesiaci) Then
                        ' The relation covers the whole month (started by the first day, not ended
                        ' before the last), so the days are simply capped at the month length,
                        ' e.g. 31 for a 31-day month.
                        PamMzdyVypocet.DniZdravotnePoistenie = Me.lPoslednyDenVMesiaci.Day
                    Else
                        'Prac. pomer bol vytvoreny v aktualnom mesiaci, ale pracuje od min mesiaca - a 
                        'údaj sa naplnil z nacitaneho PP (vstup 4 - v roku 2016 neexistuje), kde PP bol vytvoreny v rok 2015 
                        'alebo uz aj 2016. V danom prípade bude data načítavať zo zdroja údaj o dňoch ZP
                        'z predchádzajúceho mesiaca. 

                        Dim intPocDniZP As Integer = 0

                        ' Otherwise the days covered by the relation within the month are counted
                        ' inclusively. For a 30-day month, a start on the 10th with no end gives
                        ' DateDiff 20 + 1 = 21.
                        If ppp.Zaciatok >= Me.lPrvyDenVMesiaci AndAlso (ppp.Koniec Is Nothing OrElse ppp.Koniec = Nothing OrElse ppp.Koniec >= Me.lPoslednyDenVMesiaci) Then
                            ' Start within the month and still running at its end: days from the
                            ' start date to the last day.
                            intPocDniZP = DateDiff(DateInterval.Day, ppp.Zaciatok, Me.lPoslednyDenVMesiaci) + 1
                        ElseIf (Not ppp.Koniec Is Nothing AndAlso ppp.Koniec <> Nothing AndAlso ppp.Koniec <= Me.lPoslednyDenVMesiaci) AndAlso ppp.Zaciatok <= Me.lPrvyDenVMesiaci Then
                            ' Started before or on the first day and ended within the month. An
                            ' end on the 15th gives 14 + 1 = 15 days.
                            intPocDniZP = DateDiff(DateInterval.Day, Me.lPrvyDenVMesiaci, ppp.Koniec.Value) + 1
                        ElseIf ppp.Zaciatok >= Me.lPrvyDenVMesiaci AndAlso Not ppp.Koniec Is Nothing AndAlso ppp.Koniec <> Nothing AndAlso ppp.Koniec <= Me.lPoslednyDenVMesiaci Then
                            ' Started and ended within the month. From the 10th to the 15th gives
                            ' 5 + 1 = 6 days.
                            intPocDniZP = DateDiff(DateInterval.Day, ppp.Zaciatok, ppp.Koniec.Value) + 1
                        End If

                        ' The covered-day count lowers the insurance days only when the employee
                        ' has a single relation in this run. With several relations the stored
                        ' days are left unchanged here.
                        If intPocDniZP > 0 AndAlso PamMzdyVypocet.DniZdravotnePoistenie > intPocDniZP And Me.DictPamMzdyVypocet(ppp.Zamestnanec.Oid).Count = 1 Then
                            PamMzdyVypocet.DniZdravotnePoistenie = intPocDniZP
                        End If

                        ' The month length remains a hard upper bound after the cases above.
                        If PamMzdyVypocet.DniZdravotnePoistenie > Me.lPoslednyDenVMesiaci.Day Then PamMzdyVypocet.DniZdravotnePoistenie = Me.lPoslednyDenVMesiaci.Day
                    End If

                    'pre RLFO pri krátkodobých PP (Pohotovostný vodič podľa § 52b ods. 2, zamestnankyňa v domácnosti, študent fin. nedopomáhajúci rodičom, študent stredo. a vysok. štud. ,...
                    'DNI ZP sú vždy = 1
                    If Not ppp.Parametre?.DruhRLFO Is Nothing AndAlso "|ZECD2N|ZECD1N|ZECD1NB|ZECD2NB|ZECD1DPN|ZECD2DPN|ZECD3N|ZECD4N|ZECDDPN|ZECN|".Contains("|" & ppp.Parametre.DruhRLFO.TypZamestnancaSP & "|") Then
                        ' The pipes around the type code make only whole tokens match, so a code
                        ' such as ZECD1N does not match ZECD1NB. If Parametre or DruhRLFO is
                        ' Nothing, the test is False and no cap applies.
                        If PamMzdyVypocet.DniZdravotnePoistenie > 1 Then
                            PamMzdyVypocet.DniZdravotnePoistenie = 1
                        End If
                    End If

                    ' This runs after all caps above, so it can still set the days to 1.
                    If PamMzdyVYpocetRecord.TiezZaraditDoPrilVykazuZP Then
                        ' The test uses the record's own day count, not the value adjusted above.
                        ' A positive employee health contribution with 0 computed days ends up as
                        ' 1 day on the row.
                        If PamMzdyVYpocetRecord.ZdravotnePoistenieZamestnanec > 0 AndAlso PamMzdyVYpocetRecord.DniZdravotnePoistenie = 0 Then
                            PamMzdyVypocet.DniZdravotnePoistenie = 1
                        End If
                    End If

                    'dovolenka
                    If Not ppp.Parametre.DruhPracovnehoPomeru.ToString.Contains("Dohoda") Then
                        ' Relations whose type name does not contain "Dohoda" keep the computed
                        ' leave entitlement, use, payout, reduction and remaining balance.
                        PamMzdyVypocet.ZaklVymeraDovTyzdne = PamMzdyVYpocetRecord.ZaklVymeraDovTyzdne
                        PamMzdyVypocet.DovolenkaZostatokMinulyRok = PamMzdyVYpocetRecord.DovolenkaZostatokMinRok
                        PamMzdyVypocet.DovolenkaNarok = PamMzdyVYpocetRecord.DovolenkaNarok
                        PamMzdyVypocet.RocNarokDovTyzdne = PamMzdyVYpocetRecord.RocNarokDovTyzdne
                        PamMzdyVypocet.DodatocnaDovolenka = PamMzdyVYpocetRecord.DodatocnaDovolenka
                        PamMzdyVypocet.DovolenkaCerpanie = PamMzdyVYpocetRecord.DovolenkaCerpanie
                        PamMzdyVypocet.DovolenkaPreplatene = PamMzdyVYpocetRecord.DovolenkaPreplatene
                        PamMzdyVypocet.DovolenkaKratene = PamMzdyVYpocetRecord.DovolenkaKratene
                        PamMzdyVypocet.DovolenkaZostatok = PamMzdyVYpocetRecord.DovolenkaZostatok

                        ' Only in the month equal to PamCas_PVsNahradouNesledovane, and only with
                        ' a nonzero planned daily fund, the days counted for leave over the year
                        ' are totalled. The total decides whether the remaining balance is
                        ' recomputed.
                        If Me.Mesiac = PamCas_PVsNahradouNesledovane AndAlso PamMzdyVYpocetRecord.PlanovanyDennyFond <> 0 Then
                            'odpracovane dni na PP od 1.1. do predchadzajuceho mesiaca
                            Dim dblPocetOdDni As Decimal = (From mv As tPamMzdyVypocet In dc_PamMzdyVypocet
                                                            Where mv.PracPomer.Oid = ppp.Oid And mv.Rok = Me.Rok And mv.Mesiac < Me.Mesiac
                                                            Select mv.DovOdpracovaneDni).Sum()
                            ' Hours of leave, family accompaniment, paid time off, maternity and
                            ' paternity are turned into days by dividing by the planned daily
                            ' fund. For example, 16 + 8 hours with a fund of 8 give 3 days.
                            Dim s_31_Limit As Decimal = (PamMzdyVYpocetRecord.PocetHodinDovolenka + PamMzdyVYpocetRecord.SprevadzanieClenaRodiny + PamMzdyVYpocetRecord.PracovneVolnoSnahradou + PamMzdyVYpocetRecord.MaterskaDovolenka + PamMzdyVYpocetRecord.OtcovskeMaterske + PamMzdyVYpocetRecord.OtcovskeBezDavky) / PamMzdyVYpocetRecord.PlanovanyDennyFond
                            ' Items with codes M183, M4183 or M5183 already stored for this
                            ' relation in earlier months of the year are summed and turned into
                            ' days, rounded to 2 places. An empty sum gives 0 through CDec.
                            Dim sm_NahrHodDovolenka As Decimal = Math.Round(CDec(Me.EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=?  And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)} IN('M183','M4183','M5183') And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}<?", ppp.Oid, Me.Rok, Me.Mesiac))) / PamMzdyVYpocetRecord.PlanovanyDennyFond, 2, MidpointRounding.AwayFromZero) 'suma za niekolko mesiacov asi

                            'suma v aktualnom mesiaci
                            Dim sm_NahrHodAktMesiac As Decimal = Math.Round(Me.DictPamMzdyVypocetPolozky(ppp.Oid).FindAll(Function(ep As PamMzdyVypocetPolozky) ep.Rok = Me.Rok And ep.Mesiac = Me.Mesiac And {"M183", "M4183", "M5183"}.Contains(ep.MzdovaPolozka.Kod)).Sum(Function(ep As PamMzdyVypocetPolozky) ep.Ciastka) / PamMzdyVYpocetRecord.PlanovanyDennyFond, 2, MidpointRounding.AwayFromZero)


                            ' Adds the same item codes from the current month's in-memory list,
                            ' divided by the same fund.
                            sm_NahrHodDovolenka += sm_NahrHodAktMesiac

                            ' The year total is earlier months' DovOdpracovaneDni plus this
                            ' month's worked days, holidays and converted hours, plus the day
                            ' equivalents of those items.
                            dblPocetOdDni += Math.Round(PamMzdyVYpocetRecord.OdpracovaneDni + PamMzdyVYpocetRecord.Sviatky + s_31_Limit, 2, MidpointRounding.AwayFromZero) + sm_NahrHodDovolenka

                            'Zostatok dovolenky - zobrazi sa len vtedy, ak sa ku koncu roka pocet odpracovanych dni + NHD < 21 dni
                            If dblPocetOdDni < 21 Then
                                ' Below 21 days, the balance is recomputed from last year's
                                ' remainder alone. For example, 5 − 3 drawn − 0 reduced − 1 paid
                                ' out gives 1.
                                PamMzdyVypocet.DovolenkaZostatok = (PamMzdyVypocet.DovolenkaZostatokMinulyRok - PamMzdyVypocet.DovolenkaCerpanie - PamMzdyVypocet.DovolenkaKratene - PamMzdyVypocet.DovolenkaPreplatene)

                                ' A negative result such as 2 − 3 = −1 is stored as 0.
                                If PamMzdyVypocet.DovolenkaZostatok < 0 Then PamMzdyVypocet.DovolenkaZostatok = 0
                            End If
                        End If
                    Else
                        ' Relations whose type name contains "Dohoda" store zero for the leave
                        ' amounts listed here.
                        PamMzdyVypocet.DovolenkaZostatokMinulyRok = 0
                        PamMzdyVypocet.DovolenkaNarok = 0
                        PamMzdyVypocet.DodatocnaDovolenka = 0
                        PamMzdyVypocet.DovolenkaCerpanie = 0
                        PamMzdyVypocet.DovolenkaPreplatene = 0
                        PamMzdyVypocet.DovolenkaKratene = 0
                        PamMzdyVypocet.DovolenkaZostatok = 0
                    End If

                    ' Only relations that have an entry in DictPamCas get the daily assessment
                    ' base and the second set of calendar-day and base values.
                    If Me.DictPamCas.ContainsKey(kvpPracPomer) Then
                        PamMzdyVypocet.DennyVymeriavaciZaklad = PamMzdyVYpocetRecord.DennyVymeriavaciZaklad

                        ' Looks for this relation's deviation with item code "119" for the same
                        ' Mesiac and Rok. Its Hodnota1, when present, overrides the computed daily
                        ' base.
                        Dim objHodnoty As tPamOdchylky = CType(UOW.FindObject(GetType(tPamOdchylky), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=? And {NameOf(tPamOdchylky.PracPomer)}=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Rok)}=?", "119", ppp, Me.Mesiac, Me.Rok)), tPamOdchylky)

                        If objHodnoty Is Nothing Then
                            ' Without such a deviation the base comes from
                            ' VypocitajDennyVymeriavaciZaklad. The result is written back into the
                            ' in-memory record before being copied.
                            PamMzdyVYpocetRecord.DennyVymeriavaciZaklad = Me.VypocitajDennyVymeriavaciZaklad(ppp, PamMzdyVYpocetRecord)
                        Else
                            PamMzdyVYpocetRecord.DennyVymeriavaciZaklad = objHodnoty.Hodnota1
                        End If

                        ' The row receives the value just chosen, whether computed or taken from
                        ' the deviation.
                        PamMzdyVypocet.DennyVymeriavaciZaklad = PamMzdyVYpocetRecord.DennyVymeriavaciZaklad
                        PamMzdyVypocet.KalendarneDniCelkom2 = PamMzdyVYpocetRecord.KalendarneDniCelkom2
                        PamMzdyVypocet.VyluceneKalendarneDni2 = PamMzdyVYpocetRecord.VyluceneKalendarneDni2
                        PamMzdyVypocet.VymeriavaciZaklad2 = PamMzdyVYpocetRecord.VymeriavaciZaklad2
                    End If

                    ' The over-drawn leave and the amount already deducted for it are copied as
                    ' computed.
                    PamMzdyVypocet.PrecerpanaDovolenka = PamMzdyVYpocetRecord.PrecerpanaDovolenka
                    PamMzdyVypocet.PrecerpanaDovZrazene = PamMzdyVYpocetRecord.PrecerpanaDovZrazene

                    ' Sums of selected items for the current month that feed net income and the
                    ' payout amount below.
                    Dim s49, s64, s651, s7, sVratPPpredch1_12m21rok, s99 As Decimal

                    'Součet položek iba na výplatu
                    s49 = Math.Round(Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.IbaNaVyplatu).Sum(Function(c As PamMzdyVypocetPolozky)
                                                                                                                                                                                                                      ' Items flagged only for payout are summed with
                                                                                                                                                                                                                      ' their sign: "-" in ZnamienkoPaska turns the amount
                                                                                                                                                                                                                      ' negative. Items of 20 and −5 give 15, rounded to 2
                                                                                                                                                                                                                      ' places away from zero.
                                                                                                                                                                                                                      Return c.Ciastka * CDec(IIf(c.MzdovaPolozka.ZnamienkoPaska = "-", -1.0, 1.0))
                                                                                                                                                                                                                  End Function), 2, MidpointRounding.AwayFromZero)

                    '696 - jednodenne ozdravovacie pobyty
                    s49 = s49 - Math.Round(Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Kod = "M2_290").Sum(Function(c As PamMzdyVypocetPolozky)
                                                                                                                                                                                                            ' The M2_290 items are summed with the same sign
                                                                                                                                                                                                            ' rule and subtracted from s49. Where such items are
                                                                                                                                                                                                            ' also flagged only for payout, this takes them back
                                                                                                                                                                                                            ' out.
                                                                                                                                                                                                            Return c.Ciastka * CDec(IIf(c.MzdovaPolozka.ZnamienkoPaska = "-", -1.0, 1.0))
                                                                                                                                                                                                        End Function), 2, MidpointRounding.AwayFromZero)

                    'nepeňažné plnenia
                    s64 = Math.Round(Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.NepenaznePlnenie).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka), 2, MidpointRounding.AwayFromZero)

                    '2301-hmotne odškodnenie
                    s64 = s64 - Math.Round(Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Kod = "M2301").Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka), 2, MidpointRounding.AwayFromZero)

                    'Částka za dny překážky
                    s651 = Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Kod = "M130").Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)  'Peniaze za dni prekazky v praci

                    sVratPPpredch1_12m21rok = PamMzdyVYpocetRecord.VratenePoistneZPredchRokovZamestnanec

                    'nahrada za opotrebovanie veci
                    s7 = Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Kod = "M2_701").Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka)

                    ' Employment type "009", or the relation's NepocitajSocialnyFond flag, gives a
                    ' social-fund base of 0.
                    If ppp.DruhZamestnania.DruhZamestnania = "009" Then
                        PamMzdyVypocet.ZakladSocialnehoFondu = 0
                    Else
                        If ppp.NepocitajSocialnyFond Then
                            PamMzdyVypocet.ZakladSocialnehoFondu = 0
                        Else
                            ' The base is the month's sum of items flagged SocialnyFond. This
                            ' Math.Round uses the default to-even rule, unlike the sums around it:
                            ' 0.125 becomes 0.12 here, where away-from-zero would give 0.13.
                            PamMzdyVypocet.ZakladSocialnehoFondu = Math.Round(Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.SocialnyFond).Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka), 2)
                        End If
                    End If

                    ' The sum of the month's M2_991 items, rounded, is added to the payout amount
                    ' further on.
                    s99 = Math.Round(Me.DictPamMzdyVypocetPolozky(kvpPracPomer).FindAll(Function(x As PamMzdyVypocetPolozky) x.Rok = Me.Rok And x.Mesiac = Me.Mesiac And x.MzdovaPolozka.Kod = "M2_991").Sum(Function(c As PamMzdyVypocetPolozky) c.Ciastka), 2, MidpointRounding.AwayFromZero)

                    'DOBA trvania PN (vylúčené kal. dni)
                    If strNepritOd = String.Empty Then
                        ' The excluded-period start is Nothing when no date string was produced,
                        ' otherwise the "dd.MM.yyyy" text found above.
                        PamMzdyVypocet.VylucDobyObdobieOd = Nothing
                    Else
                        PamMzdyVypocet.VylucDobyObdobieOd = strNepritOd
                    End If

                    ' The end date follows the same rule. Only the combined maternity or paternity
                    ' plus parental-leave cases ever fill it.
                    If strNepritDo = String.Empty Then
                        PamMzdyVypocet.VylucDobyObdobieDo = Nothing
                    Else
                        PamMzdyVypocet.VylucDobyObdobieDo = strNepritDo
                    End If

                    ' 1 means the excluded period lasts through the month with no date in it, 0
                    ' means a date was stored or no period applies.
                    PamMzdyVypocet.VylucDobyTrva = iPocDni

                    PamMzdyVypocet.DniObdPar26 = PamMzdyVYpocetRecord.DniObdPar26
                    ' VynimkaVZ is stored as its string form.
                    PamMzdyVypocet.VynimkaVZ = PamMzdyVYpocetRecord.VynimkaVZ.ToString
                    PamMzdyVypocet.RozsahSP = PamMzdyVYpocetRecord.RozsahSP

                    PamMzdyVypocet.ZakladMesacnejDane = PamMzdyVYpocetRecord.ZakladMesacnejDane
                    PamMzdyVypocet.DanovyBonus = PamMzdyVYpocetRecord.DanovyBonus
                    PamMzdyVypocet.VymeriavaciZakladPreDB = PamMzdyVYpocetRecord.VymeriavaciZakladPreDB
                    PamMzdyVypocet.SposobVypoctuDB = PamMzdyVYpocetRecord.SposobVypoctuDB
                    PamMzdyVypocet.PocetDetiPreDB = PamMzdyVYpocetRecord.PocetDetiPreDB
                    PamMzdyVypocet.PovodnyVypocetDB = PamMzdyVYpocetRecord.PovodnyVypocetDB

                    PamMzdyVypocet.NovyDBmaxCiastky = PamMzdyVYpocetRecord.NovyDBmaxCiastky
                    PamMzdyVypocet.NovyDBzCZD = PamMzdyVYpocetRecord.NovyDBzCZD

                    'hruba mzda bez polozky UP.. - Hmotne odskodnenie
                    PamMzdyVypocet.HrubaMzdaBezPrispevkuUP = PamMzdyVYpocetRecord.HrubaMzdaBezPrispevkuUP

                    'Dni a VZ - aktualizačná koeficient
                    PamMzdyVypocet.AktDVZ_Dni = PamMzdyVYpocetRecord.AktDVZ_Dni
                    PamMzdyVypocet.AktDVZ_VZ = PamMzdyVYpocetRecord.AktDVZ_VZ

                    PamMzdyVypocet.NpOdvodZamestnanecDividendy = PamMzdyVYpocetRecord.NpOdvodZamestnanecDividendy
                    PamMzdyVypocet.SpOdvodZamestnanecDividendy = PamMzdyVYpocetRecord.SpOdvodZamestnanecDividendy
                    PamMzdyVypocet.IpOdvodZamestnanecDividendy = PamMzdyVYpocetRecord.IpOdvodZamestnanecDividendy
                    PamMzdyVypocet.PvnOdvodZamestnanecDividendy = PamMzdyVYpocetRecord.PvnOdvodZamestnanecDividendy

                    PamMzdyVypocet.PracovneVolnoSnahradouHodiny = PamMzdyVYpocetRecord.PracovneVolnoSnahradou
                    PamMzdyVypocet.SprevadzanieClenaRodinyHodiny = PamMzdyVYpocetRecord.SprevadzanieClenaRodiny

                    ' A weekly workload of 0 would make the day conversions below divide by zero,
                    ' so a notice is written instead and the day fields are skipped.
                    If ppp.Parametre.UvazokHodin = 0 Then
                        Me.ZapisOznameniaPriVypocte(ppp, Me.Rok, Me.Mesiac, "Zamestnanec nemá na pracovnom pomere uvedený týždenný uväzok!", True, "")
                    Else
                        ' Hours become days at weekly workload / 5 hours per day. With 40 hours a
                        ' week that is 8, so 16 hours of family accompaniment give 2 days.
                        PamMzdyVypocet.SprevadzanieClenaRodinyDni = PamMzdyVYpocetRecord.SprevadzanieClenaRodiny / (ppp.Parametre.UvazokHodin / 5)
                        PamMzdyVypocet.SCRCerpanieDni = PamMzdyVYpocetRecord.SCRCerpanieDni
                        PamMzdyVypocet.PracovneVolnoSnahradouDni = PamMzdyVYpocetRecord.PracovneVolnoSnahradou / (ppp.Parametre.UvazokHodin / 5)
                        PamMzdyVypocet.PracovneVolnoCerpanieDni = PamMzdyVYpocetRecord.PracovneVolnoCerpanieDni

                        ' The 14-day variant of family accompaniment is converted the same way.
                        PamMzdyVypocet.SprevadzanieCRDni14dni = PamMzdyVYpocetRecord.SprevadzClenaRod14dni / (ppp.Parametre.UvazokHodin / 5)
                        PamMzdyVypocet.SCRCerpanieDni14dni = PamMzdyVYpocetRecord.SCRCerpanieDni14dni
                    End If

                    'Daň - nezdaniteľná suma
                    PamMzdyVypocet.NezdanitelnaSumaNaDanovnika = PamMzdyVYpocetRecord.NezdanitelnaSumaNaDanovnika
                    PamMzdyVypocet.VymeriavaciZakladDane = PamMzdyVYpocetRecord.VymeriavaciZakladDane
                    PamMzdyVypocet.TiezZaraditDoPrilVykazuSP = PamMzdyVYpocetRecord.TiezZaraditDoPrilVykazuSP
                    PamMzdyVypocet.TiezZaraditDoPrilVykazuZP = PamMzdyVYpocetRecord.TiezZaraditDoPrilVykazuZP

                    ' A planned daily fund of 0 would make the leave-day figures divide by zero,
                    ' so those fields are skipped and a notice is written.
                    If PamMzdyVYpocetRecord.PlanovanyDennyFond = 0 Then
                        Me.ZapisOznameniaPriVypocte(ppp, Me.Rok, Me.Mesiac, "Zamestnanec nemá na pracovnom pomere uvedený týždenný uväzok!", True, "")
                    Else
                        ' The planned daily fund is stored and is the divisor for every
                        ' hour-to-day conversion in this branch.
                        PamMzdyVypocet.PlanovanyDennyFond = PamMzdyVYpocetRecord.PlanovanyDennyFond

                        'dovolenka v dňoch plánovaný fond = maximálny počet dní, ktoré zamestnanec môže pracovať
                        Dim s_31_Limit As Decimal = (PamMzdyVYpocetRecord.PocetHodinDovolenka + PamMzdyVYpocetRecord.SprevadzanieClenaRodiny + PamMzdyVYpocetRecord.PracovneVolnoSnahradou + PamMzdyVYpocetRecord.MaterskaDovolenka + PamMzdyVYpocetRecord.OtcovskeMaterske + PamMzdyVYpocetRecord.OtcovskeBezDavky) / PamMzdyVYpocetRecord.PlanovanyDennyFond

                        'NHD čerpané v predchádzajúcich mesiacoch roka
                        Dim sm_NahrHodDovolenka As Decimal = Math.Round(CDec(Me.EditUOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}<? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)} IN ('M183','M4183','M5183')", ppp.Oid, Me.Rok, Me.Mesiac))) / PamMzdyVYpocetRecord.PlanovanyDennyFond, 2, MidpointRounding.AwayFromZero)

                        'A NHD v aktualnom mesiaci
                        Dim sm_NahrHodAktMesiac As Decimal = Math.Round(Me.DictPamMzdyVypocetPolozky(ppp.Oid).FindAll(Function(ep As PamMzdyVypocetPolozky) ep.Rok = Me.Rok And ep.Mesiac = Me.Mesiac And {"M183", "M4183", "M5183"}.Contains(ep.MzdovaPolozka.Kod)).Sum(Function(ep As PamMzdyVypocetPolozky) ep.Ciastka) / PamMzdyVYpocetRecord.PlanovanyDennyFond, 2, MidpointRounding.AwayFromZero)

                        ' Earlier and current months' M183/M4183/M5183 items, each already rounded
                        ' to 2 places, are combined before use.
                        sm_NahrHodDovolenka += sm_NahrHodAktMesiac

                        ' Days counted for leave are worked days, holidays and converted hours,
                        ' rounded to 2 places, plus the item days and PracDniPrePracUrazMaterske.
                        ' The year-end check above sums this field from earlier months.
                        PamMzdyVypocet.DovOdpracovaneDni = Math.Round(PamMzdyVYpocetRecord.OdpracovaneDni + PamMzdyVYpocetRecord.Sviatky + s_31_Limit, 2, MidpointRounding.AwayFromZero) + sm_NahrHodDovolenka + PamMzdyVYpocetRecord.PracDniPrePracUrazMaterske
                        ' Int takes the whole days, so 20 missed hours with a fund of 8 give
                        ' Int(2.5) = 2 days.
                        PamMzdyVypocet.DovVymeskaneDni = Int(PamMzdyVYpocetRecord.VymeskaneHodiny / PamMzdyVYpocetRecord.PlanovanyDennyFond)
                        ' The hours left after the whole days, e.g. 20 − 2 × 8 = 4.
                        PamMzdyVypocet.DovVymeskaneHodiny = PamMzdyVYpocetRecord.VymeskaneHodiny - (PamMzdyVypocet.DovVymeskaneDni * PamMzdyVYpocetRecord.PlanovanyDennyFond)
                    End If

                    ' For any employment type other than "000", the health-insurance assessment
                    ' base is stored as other income.
                    If ppp.DruhZamestnania.DruhZamestnania <> "000" Then
                        PamMzdyVypocet.DalsiePrijmy = PamMzdyVYpocetRecord.VymeriavaciZakladZP
                    Else 'clen bez zamestnania

                        'ak se jedná o zamestnance, který uplatňuje odpočtovou položku, tak je potřeba ji navýšit o odvody zamestnance, za které se nepovažují odvody zamestnance z odměn členů statutárního orgánu, z odměn pro člena dozorčí nebo kontrolní rady a zamestnance bez sociálního pojištění
                        If ppp.Parametre.UplatOdpocPolozkaZP Then
                            ' Type "000" with the deductible-item flag on this relation stores the
                            ' base as the amount for the deductible item.
                            PamMzdyVypocet.SumaNaUplatnenieOPZP = PamMzdyVYpocetRecord.VymeriavaciZakladZP
                        Else
                            'výnimka - ak má člen bez zamestnania rôzne zdruhy zamestnania (jav zamestnaneckom pomere, ako OSVČ, alebo poberá iný dôchodok) => musí mať doložené z ktorého zdroja bude čerpať odpočitateľnú položu
                            'ak nemá (napr. len živnosť)
                            Dim gdec_Dovzov As Decimal = CDec(Me.EditUOW.Evaluate(GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Sum(1)"), CriteriaOperator.Parse("Zamestnanec.Oid=?  And Parametre.UplatOdpocPolozkaZP=? And Zaciatok<=? And (Isnull(Koniec) Or Koniec>?)", ppp.Zamestnanec.Oid, True, New Date(Me.Rok, Me.Mesiac, Me.DajPocetKalendarnychDniVMesiaci(Me.Mesiac, Me.Rok)), New Date(Me.Rok, Me.Mesiac, 1))))

                            ' The query above counts the employee's other relations that have the
                            ' deductible flag and are active in the month. They must start by the
                            ' last day and have no end or end after the first day. If there are
                            ' none, the base goes to the deductible-item amount, otherwise it is
                            ' stored as other income.
                            If gdec_Dovzov = 0 Then
                                PamMzdyVypocet.SumaNaUplatnenieOPZP = PamMzdyVYpocetRecord.VymeriavaciZakladZP
                            Else
                                'v danom prípade musia existovat doklady od zamestnanca z ktorého zdroja si bude čerpať odpočet
                                PamMzdyVypocet.DalsiePrijmy = PamMzdyVYpocetRecord.VymeriavaciZakladZP
                            End If
                        End If
                    End If

                    ' The deductible item itself is copied as computed, independent of the branch
                    ' above.
                    PamMzdyVypocet.OPZP = PamMzdyVYpocetRecord.OPZP


                    'vytvorenie vypocitanych DDS
                    If Me.DictPamDDSVypocet.ContainsKey(kvpPracPomer) AndAlso Me.DictPamDDSVypocet(kvpPracPomer).Count > 0 Then
                        ' One tPamDDSVypocet row is created for each computed pension-savings
                        ' entry of the relation, carrying its base, both shares and exemption.
                        For Each PamDDsVypoctitane As PamDDSVypocet In Me.DictPamDDSVypocet(kvpPracPomer)
                            Dim pamDDSvyp As tPamDDSVypocet = New tPamDDSVypocet(UOW)

                            ' The link to the calculation row is set and the row is also added to
                            ' DDSVypocitane below.
                            pamDDSvyp.PamMzdyVypocet = PamMzdyVypocet

                            pamDDSvyp.iRok = Me.Rok
                            pamDDSvyp.iMesiac = Me.Mesiac
                            pamDDSvyp.VymeriavaciZaklad = PamDDsVypoctitane.VymeriavaciZaklad
                            pamDDSvyp.CiastkaZamestnanec = PamDDsVypoctitane.CiastkaZamestnanec
                            pamDDSvyp.CiastkaZamestnavatel = PamDDsVypoctitane.CiastkaZamestnavatel
                            pamDDSvyp.VynimkaPrispevku = PamDDsVypoctitane.VynimkaPrispevku
                            ' The pension-savings contract is loaded by Oid in UOW so the
                            ' reference belongs to the same session as the new row.
                            pamDDSvyp.PamDDS = UOW.FindObject(Of tPamDDS)(CriteriaOperator.Parse("Oid=?", PamDDsVypoctitane.PamDDsOid))

                            PamMzdyVypocet.DDSVypocitane.Add(pamDDSvyp)
                        Next
                    End If

                    'vytvorenie vypocitanych zrazok
                    If Me.DictPamZrazky.ContainsKey(kvpPracPomer) Then
                        ' Each computed deduction becomes a tPamZrazkyVypocet row linked to the
                        ' calculation row. Its stored deduction record is loaded by ZrazkaOid in
                        ' UOW.
                        For Each zia As PamZrazkyVypocet In Me.DictPamZrazky(kvpPracPomer)
                            Dim PamZrazkyVypocet As tPamZrazkyVypocet = New tPamZrazkyVypocet(UOW)

                            PamZrazkyVypocet.PamMzdyVypocet = PamMzdyVypocet
                            PamZrazkyVypocet.ZrazkaZaPracPomer = zia.Zrazka
                            PamZrazkyVypocet.EvidovanaZrazka = UOW.FindObject(Of tPamZrazky)(CriteriaOperator.Parse("Oid=?", zia.ZrazkaOid))

                            PamMzdyVypocet.Zrazky.Add(PamZrazkyVypocet)
                        Next
                    End If

                    'vytvorenie vypocitanych oznameni
                    If Me.DictPamOznamenieZP.ContainsKey(kvpPracPomer) Then
                        ' Each computed health-insurance notice becomes a new tPamNotice row in
                        ' UOW.
                        For Each poz As PamOznamenieZP In Me.DictPamOznamenieZP(kvpPracPomer)
                            ' Dates, code, type and validity come from the computed entry.
                            ' Relation, employee and insurer come from the loaded relation.
                            Dim PamOznamenieZP As tPamOznamenieZP = New tPamOznamenieZP(UOW)

                            PamOznamenieZP.Datum = poz.Datum
                            PamOznamenieZP.DatumVytvoreniaZaznamu = poz.DatumVytvoreniaZaznamu
                            PamOznamenieZP.Identifikator = poz.Identifikator
                            PamOznamenieZP.Kod = poz.Kod
                            PamOznamenieZP.iMesiac = poz.Mesiac
                            PamOznamenieZP.Platnost = poz.Platnost
                            PamOznamenieZP.PracovnyPomer = ppp
                            PamOznamenieZP.PracPomerOid = poz.PracPomerOid
                            PamOznamenieZP.iRok = poz.Rok
                            PamOznamenieZP.SposobZadania = poz.SposobZadania
                            PamOznamenieZP.Typ = poz.Typ
                            PamOznamenieZP.Zamestnanec = ppp.Zamestnanec
                            PamOznamenieZP.ZamestnanecOid = poz.ZamestnanecOid
                            ' The insurer is read through Zamestnanec.PamKmenParametre, so that
                            ' chain must be set for employees with notices.
                            PamOznamenieZP.ZdravotnaPoistovna = ppp.Zamestnanec.PamKmenParametre.ZdravotnaPoist
                        Next
                    End If

                    'vytvorenie vypocitaneho Spatneho prepoctu odvodov socialneho a zdravotneho poistenia  na pracovnom pomere
                    If Me.DictPamMzdySpatnyPrepocetOdvodovSP.ContainsKey(kvpPracPomer) Then
                        ' Each social-insurance retroactive entry creates a new
                        ' tPamMzdySpatnyPrepocetOdvodov row. It holds old and new contributions
                        ' for every fund and the assessment bases for the month and year it
                        ' concerns.
                        For Each PamMzdySpatnyPrepocetOdvodovSP As PamMzdySpatnyPrepocetOdvodovSP In Me.DictPamMzdySpatnyPrepocetOdvodovSP(kvpPracPomer)
                            Dim Spp As tPamMzdySpatnyPrepocetOdvodov = New tPamMzdySpatnyPrepocetOdvodov(UOW)

                            Spp.PamMzdyVypocet = PamMzdyVypocet

                            Spp.PracovnyPomer = ppp
                            Spp.Mesiac = PamMzdySpatnyPrepocetOdvodovSP.Mesiac
                            Spp.Rok = PamMzdySpatnyPrepocetOdvodovSP.Rok

                            Spp.DatumZmeny = PamMzdySpatnyPrepocetOdvodovSP.DatumZmeny
                            Spp.ZdravotnyStavOld = PamMzdySpatnyPrepocetOdvodovSP.ZdravotnyStavOld
                            Spp.ZdravotnyStavNew = PamMzdySpatnyPrepocetOdvodovSP.ZdravotnyStavNew
                            Spp.NpOdvodZamestnavatelOld = PamMzdySpatnyPrepocetOdvodovSP.NpOdvodZamestnavatelOld
                            Spp.NpOdvodZamestnanecOld = PamMzdySpatnyPrepocetOdvodovSP.NpOdvodZamestnanecOld
                            Spp.SpOdvodZamestnavatelOld = PamMzdySpatnyPrepocetOdvodovSP.SpOdvodZamestnavatelOld
                            Spp.SpOdvodZamestnanecOld = PamMzdySpatnyPrepocetOdvodovSP.SpOdvodZamestnanecOld
                            Spp.OspOdvodZamestnanecOld = PamMzdySpatnyPrepocetOdvodovSP.OspOdvodZamestnanecOld
                            Spp.IpOdvodZamestnavatelOld = PamMzdySpatnyPrepocetOdvodovSP.IpOdvodZamestnavatelOld
                            Spp.IpOdvodZamestnanecOld = PamMzdySpatnyPrepocetOdvodovSP.IpOdvodZamestnanecOld
                            Spp.PvnOdvodZamestnavatelOld = PamMzdySpatnyPrepocetOdvodovSP.PvnOdvodZamestnavatelOld
                            Spp.PvnOdvodZamestnanecOld = PamMzdySpatnyPrepocetOdvodovSP.PvnOdvodZamestnanecOld
                            Spp.PfpOdvodZamestnavatelOld = PamMzdySpatnyPrepocetOdvodovSP.PfpOdvodZamestnavatelOld
                            Spp.UpOdvodZamestnavatelOld = PamMzdySpatnyPrepocetOdvodovSP.UpOdvodZamestnavatelOld
                            Spp.GpOdvodZamestnavatelOld = PamMzdySpatnyPrepocetOdvodovSP.GpOdvodZamestnavatelOld
                            Spp.RfsOdvodZamestnavatelOld = PamMzdySpatnyPrepocetOdvodovSP.RfsOdvodZamestnavatelOld

                            Spp.NpOdvodZamestnavatelNew = PamMzdySpatnyPrepocetOdvodovSP.NpOdvodZamestnavatelNew
                            Spp.NpOdvodZamestnanecNew = PamMzdySpatnyPrepocetOdvodovSP.NpOdvodZamestnanecNew
                            Spp.SpOdvodZamestnavatelNew = PamMzdySpatnyPrepocetOdvodovSP.SpOdvodZamestnavatelNew
                            Spp.SpOdvodZamestnanecNew = PamMzdySpatnyPrepocetOdvodovSP.SpOdvodZamestnanecNew
                            Spp.IpOdvodZamestnavatelNew = PamMzdySpatnyPrepocetOdvodovSP.IpOdvodZamestnavatelNew
                            Spp.IpOdvodZamestnanecNew = PamMzdySpatnyPrepocetOdvodovSP.IpOdvodZamestnanecNew
                            Spp.PvnOdvodZamestnavatelNew = PamMzdySpatnyPrepocetOdvodovSP.PvnOdvodZamestnavatelNew
                            Spp.PvnOdvodZamestnanecNew = PamMzdySpatnyPrepocetOdvodovSP.PvnOdvodZamestnanecNew
                            Spp.PfpOdvodZamestnavatelNew = PamMzdySpatnyPrepocetOdvodovSP.PfpOdvodZamestnavatelNew
                            Spp.UpOdvodZamestnavatelNew = PamMzdySpatnyPrepocetOdvodovSP.UpOdvodZamestnavatelNew
                            Spp.GpOdvodZamestnavatelNew = PamMzdySpatnyPrepocetOdvodovSP.GpOdvodZamestnavatelNew
                            Spp.RfsOdvodZamestnavatelNew = PamMzdySpatnyPrepocetOdvodovSP.RfsOdvodZamestnavatelNew

                            Spp.VymeriavaciZakladNPZamestnanec = PamMzdySpatnyPrepocetOdvodovSP.VymeriavaciZakladNPZamestnanec
                            Spp.VymerZakladNPZamestnavatel = PamMzdySpatnyPrepocetOdvodovSP.VymerZakladNPZamestnavatel
                            Spp.VymeriavaciZakladSPZamestnanec = PamMzdySpatnyPrepocetOdvodovSP.VymeriavaciZakladSPZamestnanec
                            Spp.VymerZakladSPZamestnavatel = PamMzdySpatnyPrepocetOdvodovSP.VymerZakladSPZamestnavatel
                            Spp.VymeriavaciZakladIPZamestnanec = PamMzdySpatnyPrepocetOdvodovSP.VymeriavaciZakladIPZamestnanec
                            Spp.VymerZakladIPZamestnavatel = PamMzdySpatnyPrepocetOdvodovSP.VymerZakladIPZamestnavatel
                            Spp.VymeriavaciZakladPvNZamestnanec = PamMzdySpatnyPrepocetOdvodovSP.VymeriavaciZakladPvnZamestnanec
                            Spp.VymerZakladPvNZamestnavatel = PamMzdySpatnyPrepocetOdvodovSP.VymerZakladPvNZamestnavatel
                            Spp.VymerZakladPfpZamestnavatel = PamMzdySpatnyPrepocetOdvodovSP.VymerZakladPfpZamestnavatel
                            Spp.VymerZakladUPZamestnavatel = PamMzdySpatnyPrepocetOdvodovSP.VymerZakladUPZamestnavatel
                            Spp.VymerZakladGPZamestnavatel = PamMzdySpatnyPrepocetOdvodovSP.VymerZakladGPZamestnavatel
                            Spp.VymerZakladRFSZamestnavatel = PamMzdySpatnyPrepocetOdvodovSP.VymerZakladRFSZamestnavatel

                            ' Added to SpatnyPrepocetOdvodov of the calculation row as well as
                            ' pointing back to it.
                            PamMzdyVypocet.SpatnyPrepocetOdvodov.Add(Spp)
                        Next
                    End If

                    'vytvorenie vypocitaneho Spatneho prepoctu odvodov zdravotneho poistenia  na pracovnom pomere
                    If Me.DictPamMzdySpatnyPrepocetOdvodovZP.ContainsKey(kvpPracPomer) Then
                        For Each PamMzdySpatnyPrepocetOdvodovZP As PamMzdySpatnyPrepocetOdvodovZP In Me.DictPamMzdySpatnyPrepocetOdvodovZP(kvpPracPomer)
                            ' For health insurance, an existing retroactive row for the same
                            ' relation, month and year is reused. Only the health-insurance fields
                            ' are then written onto it, and its other fields keep their values.
                            Dim Spp As tPamMzdySpatnyPrepocetOdvodov = UOW.FindObject(Of tPamMzdySpatnyPrepocetOdvodov)(CriteriaOperator.Parse($"{NameOf(tPamMzdySpatnyPrepocetOdvodov.PracovnyPomer)}=? And {NameOf(tPamMzdySpatnyPrepocetOdvodov.Mesiac)}=? And {NameOf(tPamMzdySpatnyPrepocetOdvodov.Rok)}=?", ppp.Oid, PamMzdySpatnyPrepocetOdvodovZP.Mesiac, PamMzdySpatnyPrepocetOdvodovZP.Rok))

                            ' Without such a row a new one is created in UOW and filled the same
                            ' way.
                            If Spp Is Nothing Then
                                Spp = New tPamMzdySpatnyPrepocetOdvodov(UOW)
                            End If

                            ' A reused row is re-pointed to the calculation row being saved now.
                            Spp.PamMzdyVypocet = PamMzdyVypocet

                            Spp.PracovnyPomer = ppp
                            Spp.Mesiac = PamMzdySpatnyPrepocetOdvodovZP.Mesiac
                            Spp.Rok = PamMzdySpatnyPrepocetOdvodovZP.Rok

                            Spp.DatumZmeny = PamMzdySpatnyPrepocetOdvodovZP.DatumZmeny
                            Spp.ZdravotnyStavOld = PamMzdySpatnyPrepocetOdvodovZP.ZdravotnyStavOld
                            Spp.ZdravotnyStavNew = PamMzdySpatnyPrepocetOdvodovZP.ZdravotnyStavNew

                            Spp.ZdravPoistZamestnavatelOld = PamMzdySpatnyPrepocetOdvodovZP.ZdravPoistZamestnavatelOld
                            Spp.ZdravPoistZamestnanecOld = PamMzdySpatnyPrepocetOdvodovZP.ZdravPoistZamestnanecOld
                            Spp.ZdravPoistZamestnanecDivOld = PamMzdySpatnyPrepocetOdvodovZP.ZdravPoistZamestnanecDivOld
                            Spp.ZdravPoistZamestnavatelNew = PamMzdySpatnyPrepocetOdvodovZP.ZdravPoistZamestnavatelNew
                            Spp.ZdravPoistZamestnanecNew = PamMzdySpatnyPrepocetOdvodovZP.ZdravPoistZamestnanecNew
                            Spp.ZdravPoistZamestnanecDivNew = PamMzdySpatnyPrepocetOdvodovZP.ZdravPoistZamestnanecDivNew
                            Spp.VymeriavaciZakladZP = PamMzdySpatnyPrepocetOdvodovZP.VymeriavaciZakladZP

                            PamMzdyVypocet.SpatnyPrepocetOdvodov.Add(Spp)
                        Next
                    End If

                    ' Registers the calculation row with the unit of work. The fields set after
                    ' this call are still included, because writing happens only at CommitChanges.
                    PamMzdyVypocet.Save()

                    If in_ZobrazProgressBar Then
                        ' Shows the employee's full name from the first record of that employee
                        ' and the position i out of the employee count. It is called once per
                        ' relation, so several updates can show the same position.
                        AplikaciaWin.SplashUpdate(String.Format("Zamestnanec: {2} ({0} z {1})", i, Me.DictPamMzdyVypocet.Count, Me.DictPamMzdyVypocet(kvpZamestnanec).Values(0).ZamestnanecCeleMeno), String.Empty, i, False)
                    End If

                    'zapis PN do priemerneho zarobku na Prac pomer
                    If Me.DictPamNemocVypocet.ContainsKey(kvpPracPomer) Then
                        ' Sickness-benefit entries of the relation become tPamNemocVypocet rows
                        ' stamped with the current Mesiac and Rok. They are attached through
                        ' ppp.Nemoc.
                        For Each pnv As PamNemocVypocet In Me.DictPamNemocVypocet(kvpPracPomer)
                            Dim nem As tPamNemocVypocet = New tPamNemocVypocet(UOW)

                            nem.iMesiac = Me.Mesiac
                            nem.iRok = Me.Rok
                            nem.DatPamNepritOd = pnv.DatPamNepritOd
                            nem.DatPamNepritDo = pnv.DatPamNepritDo
                            nem.Do3KalDni = pnv.Do3KalDni
                            nem.Od4do10KalDni = pnv.Od4do10KalDni
                            nem.Od11KalDni = pnv.Od11KalDni
                            nem.DniOd = pnv.DniOd
                            nem.DniDo = pnv.DniDo
                            nem.PracovneDni = pnv.PracovneDni
                            nem.DruhNepritomnosti = pnv.DruhNepritomnosti
                            nem.DennyVZ = pnv.DennyVZ
                            nem.NahradaPrijmu = pnv.NahradaPrijmu

                            ppp.Nemoc.Add(nem)
                        Next
                    End If


                    'zapisat polozky priprad. mesacu
                    If Me.DictPamMzdyVypocetPolozky.ContainsKey(kvpPracPomer) Then
                        ' Every computed item in the relation's list is written as a
                        ' tPamMzdyVypocetPolozky stamped with the current Mesiac and Rok, with
                        ' amount, base and days of compensation.
                        For Each mvp As PamMzdyVypocetPolozky In Me.DictPamMzdyVypocetPolozky(kvpPracPomer)
                            Dim mzd As tPamMzdyVypocetPolozky = New tPamMzdyVypocetPolozky(UOW)

                            mzd.iMesiac = Me.Mesiac
                            mzd.iRok = Me.Rok

                            ' The item definition attached to the row is obtained in UOW from the
                            ' item code through VytvorAktualnuDefiniciuMzdovejPolozky.
                            mzd.MzdovaPolozka = Me.VytvorAktualnuDefiniciuMzdovejPolozky(mvp.MzdovaPolozka.Kod, UOW, 0, 0)

                            mzd.Ciastka = mvp.Ciastka
                            mzd.Zaklad = mvp.Zaklad
                            mzd.DniPriHodinyNahrady = mvp.DniPriHodinyNahrady

                            ' Attached through ppp.VypocitaneMzdovePolozky, so ppp.Save at the end
                            ' of the iteration carries it along.
                            ppp.VypocitaneMzdovePolozky.Add(mzd)
                        Next
                    End If

                    'zapisat vypocitane rodiny do persistentu
                    If Me.DictPamRodinaVypocet.ContainsKey(kvpPracPomer) Then
                        ' Computed child-bonus entries become tPamRodinaVypocet rows with amount,
                        ' validity range, child's age, month and year.
                        For Each prv As PamRodinaVypocet In Me.DictPamRodinaVypocet(kvpPracPomer)
                            Dim r As tPamRodinaVypocet = New tPamRodinaVypocet(UOW)

                            r.BonusCiastka = prv.BonusCiastka
                            r.BonusDo = prv.BonusDo
                            r.BonusOd = prv.BonusOd
                            r.DanovyBonus = prv.DanovyBonus
                            r.iMesiac = prv.Mesiac
                            ' The family member is reloaded by Oid in UOW because the computed
                            ' entry refers to an object of another session.
                            r.Rodina = UOW.FindObject(Of tPamRodina)(CriteriaOperator.Parse($"{NameOf(tPamRodina.Oid)}=?", prv.Rodina.Oid))
                            r.iRok = prv.Rok
                            r.VekDietata = prv.VekDietata

                            ' Attached through ppp.RodinaVypocet.
                            ppp.RodinaVypocet.Add(r)
                        Next
                    End If

                    'vysporiadanie minulym rokom - ak je > 0 - nadpočet v minulom roku
                    Dim dgde_MinRokVysporiadanie As Decimal = UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.Oid=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.RodicMzdovejPolozky)}.{NameOf(tPamCislovnikMP.HrubaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.RodicMzdovejPolozky)}.{NameOf(tPamCislovnikMP.CistaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.RodicMzdovejPolozky)}.{NameOf(tPamCislovnikMP.ZnamienkoPaska)}=?", ppp.Oid, Me.Mesiac, False, True, "+"))

                    'preplatok minulého roka - ak je  položka so znamienkom "-" tak sníží hrubu mzdu
                    dgde_MinRokVysporiadanie -= CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.Oid=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.RodicMzdovejPolozky)}.{NameOf(tPamCislovnikMP.HrubaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.RodicMzdovejPolozky)}.{NameOf(tPamCislovnikMP.CistaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.RodicMzdovejPolozky)}.{NameOf(tPamCislovnikMP.ZnamienkoPaska)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)} In ('802','803','804','805','812','8812')", ppp.Oid, Me.Mesiac, False, True, "+")))

                    'preplatok minulého roka - ak je  položka so znamienkom "-" tak zvýši hrubu mzdu
                    dgde_MinRokVysporiadanie -= CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.Oid=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.RodicMzdovejPolozky)}.{NameOf(tPamCislovnikMP.HrubaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.RodicMzdovejPolozky)}.{NameOf(tPamCislovnikMP.CistaMzda)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.RodicMzdovejPolozky)}.{NameOf(tPamCislovnikMP.ZnamienkoPaska)}=?", ppp.Oid, Me.Mesiac, False, True, "-")))

                    'započítaný preplatok alebo nedoplatok z minulého roka
                    dgde_MinRokVysporiadanie -= CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.Oid=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)} IN('119','1136')", ppp.Oid, Me.Mesiac)))

                    'Daň za zdrochy z iného štátu
                    dgde_MinRokVysporiadanie -= PamMzdyVYpocetRecord.DanInyStat
                    ' The settlement amount above starts as the sum of this month's "+" deviations
                    ' of net-only items. It then subtracts the part of them under the listed
                    ' codes, the "-" deviations, and codes 119 and 1136. Last comes DanInyStat, so
                    ' 100 − 30 − 20 − 10 − 5 gives 35.
                    PamMzdyVypocet.DanInyStat = PamMzdyVYpocetRecord.DanInyStat

                    'zzp - odpocitat od ciastky na VYP sa zdravotné poistenie platené z iného ako zdanitelného príjmu s výnimkou zdravotného poistenia vyplateného v súvislosti s prijatou náhradou a zdravotné poistenie spätne vymerané
                    Dim grdZZPnor As Decimal = Me.VratVypocitanuMzdovuPolozku(Me.DictPamMzdyVypocetPolozky(ppp.Oid), "M1_136")
                    ' Every employee-side contribution saved on the row is summed, including
                    ' dividend, retroactive and the BPD variants. The health-insurance top-up to
                    ' the minimum is part of this sum.
                    Dim grdSocPoist As Decimal = PamMzdyVypocet.ZdravotnePoistenieZamestnanec + PamMzdyVypocet.DopocetDoMinPreZPZnec + PamMzdyVypocet.ZdravotnePoistenieZamestnanecDividendy + PamMzdyVypocet.NpOdvodZamestnanec + PamMzdyVypocet.SpOdvodZamestnanec + PamMzdyVypocet.OspOdvodZamestnanec + PamMzdyVypocet.IpOdvodZamestnanec + PamMzdyVypocet.PvnOdvodZamestnanec + PamMzdyVypocet.VratenePoistneZPredchRokovZamestnanec + PamMzdyVypocet.ZdravotnePoistenieBPDZamestnanec + PamMzdyVypocet.NpOdvodBPDZamestnanec + PamMzdyVypocet.SpOdvodBPDZamestnanec + PamMzdyVypocet.OspOdvodBPDZamestnanec + PamMzdyVypocet.IpOdvodBPDZamestnanec + PamMzdyVypocet.PvnOdvodBPDZamestnanec

                    'Čistá mzda
                    Dim dgde_cista1 As Decimal = ((PamMzdyVypocet.HrubaMzda - grdSocPoist - PamMzdyVypocet.Dan - PamMzdyVypocet.DanOpravaMinObdobia + dgde_MinRokVysporiadanie - s64 + grdZZPnor) + (Me.VratVypocitanuMzdovuPolozku(Me.DictPamMzdyVypocetPolozky(ppp.Oid), "M4_188")))

                    'Čistá mzda u + 2188
                    PamMzdyVypocet.CistyPrijem = dgde_cista1 + (Me.VratVypocitanuMzdovuPolozku(Me.DictPamMzdyVypocetPolozky(ppp.Oid), "M2_2188")) +
                                                               Me.VratVypocitanuMzdovuPolozku(Me.DictPamMzdyVypocetPolozky(ppp.Oid), "M2_C2188")
                    ' Net income is gross wage minus contributions, tax and the earlier-period
                    ' correction, plus the settlement, minus s64, plus M1_136 and M4_188 and the
                    ' two M2 2188 items. Deviations 250 and 801 are added here. Gross 1500,
                    ' contributions 200, tax 100, settlement 35 and s64 20 give 1215.
                    PamMzdyVypocet.CistyPrijem += CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)} IN ('250')", ppp.Oid, Me.Mesiac)))
                    ' Deviations of code 801 for this relation and Mesiac are added to net income
                    ' as well.
                    PamMzdyVypocet.CistyPrijem += CDec(UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)} IN ('801')", ppp.Oid, Me.Mesiac)))

                    'Výplata kupón
                    Dim grdKupon As Decimal = UOW.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)} IN ('9501')", ppp.Oid, Me.Mesiac))

                    'Na účet - u mesačný zdroj vzniku
                    Dim dgde_naUcet As Decimal = (PamMzdyVypocet.CistyPrijem - s651 - PamMzdyVYpocetRecord.ZrazkySpolu - PamMzdyVYpocetRecord.DDSZamestnanec - PamMzdyVYpocetRecord.PrispevokSOLLATRA - PamMzdyVYpocetRecord.OstatneZrazky - PamMzdyVYpocetRecord.Zalohy - PamMzdyVYpocetRecord.DanovyBonus + s49 + s7 + grdKupon + s99)
                    'ak sa vyplácané na účet, ak nie, tak sa vyplatí v hotovosti
                    If ppp.Parametre.NaUcet AndAlso dgde_naUcet > 0 Then
                        ' The payout is net income minus s651, deductions, the employee pension
                        ' share, SOLLATRA, other deductions, advances and the tax bonus. s49, s7,
                        ' the 9501 coupon and s99 are added. A positive payout on a bank-paid
                        ' relation goes to the account.
                        PamMzdyVypocet.NaUcet = dgde_naUcet
                        ' The M2_2188 item, included in net income, is taken off the transfer. For
                        ' example, 1000 with 50 of that item transfers 950.
                        PamMzdyVypocet.NaUcet -= Me.VratVypocitanuMzdovuPolozku(Me.DictPamMzdyVypocetPolozky(ppp.Oid), "M2_2188")
                    Else
                        ' Relations not paid to an account, and every zero or negative payout,
                        ' have no bank amount.
                        PamMzdyVypocet.NaUcet = 0
                        ' The whole payout, possibly negative, becomes the cash amount.
                        PamMzdyVypocet.NaVyplatu = dgde_naUcet
                        ' The same M2_2188 amount is removed from the cash amount.
                        PamMzdyVypocet.NaVyplatu -= Me.VratVypocitanuMzdovuPolozku(Me.DictPamMzdyVypocetPolozky(ppp.Oid), "M2_2188")
                    End If

                    ' A negative payout is reported with its value but is still saved.
                    If dgde_naUcet < 0 Then
                        ' The message includes the negative amount in EUR as produced by
                        ' String.Format.
                        Me.ZapisOznameniaPriVypocte(ppp, Me.Rok, Me.Mesiac, String.Format("Zamestnanec má mínusovú výplatu, ({0} EUR)!", dgde_naUcet), True, "")
                    End If

                    ' Nothing for Decimal is 0, so without a negative balance the stored liability
                    ' is 0.
                    Dim grdZavazokZamestnanca As Decimal = Nothing

                    'záväzok vznikne ak saldo záloh na výplatu je na mínuse (záväzok vzniklý nív dôsledku pracovného pomeru - väčšinou pozáloha z MP)
                    If (PamMzdyVypocet.NaVyplatu + PamMzdyVypocet.NaUcet) < 0 Then
                        ' A negative combined payout becomes the employee's liability, e.g. 0 cash
                        ' and −40 give −40.
                        grdZavazokZamestnanca = (PamMzdyVypocet.NaVyplatu + PamMzdyVypocet.NaUcet)
                    End If

                    ' The liability is stored as a negative number or 0.
                    PamMzdyVypocet.ZavazokZamestnanca = grdZavazokZamestnanca

                    ' A liability below zero raises its own notice next to the negative-payout
                    ' one.
                    If grdZavazokZamestnanca < 0 Then
                        Me.ZapisOznameniaPriVypocte(ppp, Me.Rok, Me.Mesiac, String.Format("Záväzok zamestnanca je vo výške {0} EUR!", grdZavazokZamestnanca), True, "")
                    End If

                    'rocna dovolenka v aktualnom mesiaci je >0 zadaj 1
                    PamMzdyVypocet.DovCerpAktMesiac = IIf(PamMzdyVypocet.PocetHodinDovolenka > 0, 1, 0)

                    ' Saves the relation together with the sickness, item and family rows just
                    ' added to its collections.
                    ppp.Save()
                Next

                ' Advanced after all of the employee's relations, so i counts employees for the
                ' splash text.
                i += 1
            Next

            ' The single commit writes every row of every employee at once. An exception earlier
            ' leaves nothing written.
            UOW.CommitChanges()

            ' The splash closes only after a successful commit.
            If in_ZobrazProgressBar Then AplikaciaWin.SplashClose(False)
        End Using
    End Sub

End Class

' Payroll-calculation helpers that operate on the class's shared EditUOW, Rok, Mesiac and
' AplikaciaData. The class spreads the irregular-income assessment base over yearly ELDP records
' and sums the M170/M4170 wage items. It also groups insurance periods into a month/date
' dictionary and creates or updates RLFO records for interruptions and maternity, paternity and
' parental leaves. It checks an employee's gross wage against the configured maximum, which can
' switch the employee's RLFO kind, and locks or unlocks a payroll month. Most methods commit
' through EditUOW as soon as they write, whereas the month lock works in its own unit of work and
' commits once.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Cis
Imports ObneDor.EcoSun.base

Namespace EcoSun.Data.Pam

Partial Public Class VypocetMzdy
    Implements IDisposable
#Region "Private"

#End Region

    ''' <summary>
    ''' Splits the summed VZSPZamestnanec of all tVykazSocPoistPrilNepravidelny rows of the
    ''' employment over the non-imported tPamELDP records, one per year, in proportion to the month
    ''' counts in in_PocetMesiacov (year → months). The change is committed at the end.
    ''' </summary>
    Private Sub VymeriavaciZakladELDPNepravid(in_Rok As Integer, in_PracPomer As tPamPracovnyPomer, in_lELDP As tPamELDP, in_lPocetVietVRoku As Integer, in_PocetMesiacov As Dictionary(Of Integer, Integer))
        ' Nothing is written unless the dictionary exists and contains the requested year.
        If in_PocetMesiacov Is Nothing Then
            Return
        End If
        If in_PocetMesiacov.ContainsKey(in_Rok) = False Then
            Return
        End If
        ' The sum covers every irregular-income row of the employment, regardless of year.
        Dim iVZnepravidelnych As Decimal = (From a As tVykazSocPoistPrilNepravidelny In New XPQuery(Of tVykazSocPoistPrilNepravidelny)(EditUOW)
                                            Where a.PracovnyPomer.Oid = in_PracPomer.Oid
                             ).Sum(Function(s) s.VZSPZamestnanec)
        'Ak nemámeany VZ z NSP, tak nemá zmysel pokračovať
        If iVZnepravidelnych = 0 Then
            Return
        End If
        Dim ivzpolmesiac As Decimal = 0

        If in_PocetMesiacov.Count > 0 Then
            ' Per-month share, rounded to cents. Example: 1000 over {2023: 5, 2024: 7} gives 1000
            ' / 12 = 83.33.
            ivzpolmesiac = Math.Round(iVZnepravidelnych / in_PocetMesiacov.Values.Sum, 2, MidpointRounding.AwayFromZero)
        End If
        If in_PocetMesiacov IsNot Nothing Then
            If in_PocetMesiacov.Count = 1 Then
                ' With a single year, the whole amount goes to that year's record, which is
                ' searched including objects not yet committed in the transaction.
                in_lELDP = EditUOW.FindObject(Of tPamELDP)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamELDP.PamPracovnyPomer), NameOf(tPamELDP.Rok), NameOf(tPamELDP.Importovany)),
                                                                                       in_PracPomer.Oid, in_PocetMesiacov.Keys(0), False))
                If in_lELDP IsNot Nothing Then
                    in_lELDP.VZ = iVZnepravidelnych
                End If
            Else
                ' Years are walked as a numeric range from the first key to the last key, so the
                ' range bounds depend on the dictionary's key order.
                Dim DatumDo As Integer = in_PocetMesiacov.Keys(in_PocetMesiacov.Count - 1)
                For rr = in_PocetMesiacov.Keys(0) To DatumDo
                    in_lELDP = EditUOW.FindObject(Of tPamELDP)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamELDP.PamPracovnyPomer), NameOf(tPamELDP.Rok), NameOf(tPamELDP.Importovany)),
                                                                                                                in_PracPomer.Oid, rr, False))
                    ' The second lookup uses the default criteria evaluation instead of
                    ' InTransaction.
                    If in_lELDP Is Nothing Then ' ak by zmenili rok, vyhľadá sa v roku aký je v rozpise
                        in_lELDP = EditUOW.FindObject(Of tPamELDP)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamELDP.PamPracovnyPomer), NameOf(tPamELDP.Rok), NameOf(tPamELDP.Importovany)),
                                                                                                           in_PracPomer.Oid, rr, False))
                    End If
                    If in_lELDP Is Nothing Then
                        Continue For
                    End If
                    ' The last year receives whatever is left rather than its share, so the parts
                    ' add up exactly to the total despite rounding. In the example, 2023 gets
                    ' 83.33 * 5 = 416.65 and 2024 gets 1000 - 416.65 = 583.35.
                    If rr = in_PocetMesiacov.Keys(in_PocetMesiacov.Count - 1) Then
                        in_lELDP.VZ = iVZnepravidelnych
                    Else
                        ' Earlier years get share times months, and the remainder shrinks
                        ' accordingly.
                        in_lELDP.VZ = ivzpolmesiac * in_PocetMesiacov(rr)
                        iVZnepravidelnych = iVZnepravidelnych - in_lELDP.VZ
                    End If
                Next
            End If
        End If
        EditUOW.CommitChanges()
    End Sub

    ''' <summary>
    ''' Sums Ciastka of the employment's wage items with code M170 or M4170, either for the whole
    ''' year or for one month when in_Mesiac &gt; 0. Employees born on or after 1 Jan 1985 always
    ''' get 0.
    ''' </summary>
    Private Function DajVZvyluceneDoby(ByRef in_Rok As Integer, ByRef in_PracovnyPomer As tPamPracovnyPomer, Optional in_Mesiac As Integer = 0) As Decimal
        DajVZvyluceneDoby = 0
        If in_PracovnyPomer.Zamestnanec.DatumNarodenia < New Date(1985, 1, 1) Then
            Dim uow As UnitOfWorkEcoSun
            ' For another year, the items are read through a unit of work created for that year.
            ' That unit of work is disposed below, while EditUOW is left open.
            If Rok <> in_Rok Then
                uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(EditUOW.AplikaciaData, in_Rok, eAplikaciaTyp.PAM, "1")
            Else
                uow = EditUOW
            End If
            If in_Mesiac > 0 Then
                DajVZvyluceneDoby = uow.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))),
                    CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And ({NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tMzdovaPolozka.Kod)}=? Or {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tMzdovaPolozka.Kod)}=?) And {NameOf(tPamMzdyVypocetPolozky.Mesiac)}=?",
                                            in_PracovnyPomer.Oid, "M170", "M4170", in_Mesiac))
            Else
                DajVZvyluceneDoby = uow.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMzdyVypocetPolozky.Ciastka))),
                    CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.PracovnyPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And ({NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tMzdovaPolozka.Kod)}=? Or {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tMzdovaPolozka.Kod)}=?)",
                                            in_PracovnyPomer.Oid, "M170", "M4170"))
            End If
            If Rok <> in_Rok Then
                uow.Dispose()
            End If
            uow = Nothing
        End If
    End Function

    ''' <summary>
    ''' Records one insurance period of colELDPRok(lZaznam) in a nested dictionary keyed first by
    ''' month number, then by date. If an entry for the same date already exists, the existing one
    ''' is kept.
    ''' </summary>
    Private Shared Sub PridajObdobiePreVZ(ByRef colELDPRok As XPCollectionSun(Of tPamELDP),
                                          ByRef DictListRozdelMesiac As Dictionary(Of Integer, Dictionary(Of Date, ListRozdelMesiac)), lZaznam As Integer, in_DniPoisteniaMesiac As Integer, in_Datum As DateTime)
        ' Only the month is used as the outer key, so dates from different years in the same month
        ' share one inner dictionary.
        Dim iMesiac As Integer = in_Datum.Month
        Dim lvar As New ListRozdelMesiac With {.MesOd = colELDPRok(lZaznam).PoistOd,
                                         .MesDo = colELDPRok(lZaznam).PoistDo,
                                         .PocDni = in_DniPoisteniaMesiac,
                                         .DniVdNarVolno = colELDPRok(lZaznam).DniVDNariadVolno}
        Dim koleciaZV As New Dictionary(Of Date, ListRozdelMesiac) From {
            {in_Datum, lvar}
        }
        If DictListRozdelMesiac.ContainsKey(iMesiac) = False Then
            DictListRozdelMesiac.Add(iMesiac, koleciaZV)
        Else
            If DictListRozdelMesiac(iMesiac).ContainsKey(in_Datum) = False Then
                DictListRozdelMesiac(iMesiac).Add(in_Datum, lvar)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Creates or refreshes the interruption RLFO for unpaid leave on the employment, covering
    ''' in_Od to in_Do, and saves and commits it immediately.
    ''' </summary>
    Private Sub DoplnPrerusenieDoRLFO(in_PracPomer As tPamPracovnyPomer, in_Od As DateTime, in_Do As DateTime)
        ' Only a not-yet-sent interruption record (DatumOdoslania empty) is reused. Otherwise a
        ' new one is started.
        Dim ObjRLFO As tPamRegistracnyListFO = EditUOW.FindObject(GetType(tPamRegistracnyListFO),
                                                                              CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And IsNullOrEmpty({2})", NameOf(tPamRegistracnyListFO.Identifikator), NameOf(tPamRegistracnyListFO.TypRLFO), NameOf(tPamRegistracnyListFO.DatumOdoslania)), in_PracPomer.Oid, enumTypRLFO.Prerušenie)
                                                                              )
        If IsNothing(ObjRLFO) = True Then
            ObjRLFO = New tPamRegistracnyListFO(EditUOW)
            ' The sequence number is the current count of RLFO rows plus one, because Sum(1)
            ' counts the rows.
            ObjRLFO.PorCis = CInt(EditUOW.Evaluate(Of tPamRegistracnyListFO)(CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1
            ObjRLFO.DatumVvytvorenia = Now
        End If
        ObjRLFO.iMesiac = in_Od.Month
        ObjRLFO.iRok = in_Od.Year
        ' Employee and employment are loaded through EditUOW by Oid, so the references belong to
        ' the same session as the saved record.
        ObjRLFO.Zamestnanec = EditUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse("Oid=? ", in_PracPomer.Zamestnanec.Oid))
        ObjRLFO.PracovnyPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Oid=? ", in_PracPomer.Oid))
        ObjRLFO.Identifikator = in_PracPomer.Oid
        ObjRLFO.Personalista = EditUOW.AplikaciaData.AktualnyUzivatelFromUnit(EditUOW)
        ObjRLFO.DatumVznikuPoistenia = in_PracPomer.Zaciatok
        ObjRLFO.DatumZanikuPoistenia = in_PracPomer.Koniec
        ObjRLFO.DatumVznikuPravnehoVztahu = in_PracPomer.Zaciatok
        ObjRLFO.DatumVznikuZmeny = in_Od
        ObjRLFO.DruhNepritomnosti = enumDruhNepritomnosti.Neplatené_voľno
        ObjRLFO.ObdobieOd = in_Od
        ObjRLFO.ObdobieDo = in_Do
        ObjRLFO.TypRLFO = enumTypRLFO.Prerušenie
        ObjRLFO.DatumVznikuPrerusenia = in_Od
        ObjRLFO.DatumZanikuPrerusenia = in_Do
        ObjRLFO.DovodPrerusenia = EditUOW.FindObject(Of tCisDovodPrerusenia)(CriteriaOperator.Parse("Kod=? ", "1"))
        ObjRLFO.SaveAndCommit()
    End Sub

    ''' <summary>
    ''' Creates or updates the RLFO that reports the end of maternity, paternity or parental leave.
    ''' The record is saved and committed right away.
    ''' </summary>
    Private Sub DoplnDoRLFO(in_PracPomer As tPamPracovnyPomer, in_Od As DateTime, in_Do As DateTime,
                            in_TypRLFO As enumTypRLFO,
                            in_DruhNepritomnosti As enumDruhNepritomnosti, ByRef in_Nepritomnost As tPamNepritomnost)
        Dim ObjRLFO As tPamRegistracnyListFO = Nothing
        Select Case in_DruhNepritomnosti
            Case enumDruhNepritomnosti.Materské, enumDruhNepritomnosti.Otcovské, enumDruhNepritomnosti.Rod_dov_Hendikepované_dieta
                ' For men the match is on DatumSkonceniaMD and for others on DatumSkonceniaRD,
                ' compared with in_Od although in_Do is what gets stored. A record therefore
                ' matches when the new period starts on the date an earlier one ended.
                If in_PracPomer.Zamestnanec.Pohlavie = enumPohlavie.Muž Then
                    ObjRLFO = EditUOW.FindObject(GetType(tPamRegistracnyListFO),
                                                                              CriteriaOperator.Parse(String.Format("{0}=? And {1} = ? And {2}=?", NameOf(tPamRegistracnyListFO.PracovnyPomer), NameOf(tPamRegistracnyListFO.TypRLFO),
                                                                                                                        NameOf(tPamRegistracnyListFO.DatumSkonceniaMD)), in_PracPomer.Oid, in_TypRLFO, in_Od
                                                                                                                        )
                                                                              )
                Else

                    ObjRLFO = EditUOW.FindObject(GetType(tPamRegistracnyListFO),
                                                      CriteriaOperator.Parse(String.Format("{0}=? And {1} = ? And {2}=?", NameOf(tPamRegistracnyListFO.PracovnyPomer), NameOf(tPamRegistracnyListFO.TypRLFO),
                                                                                                                        NameOf(tPamRegistracnyListFO.DatumSkonceniaRD)), in_PracPomer.Oid, in_TypRLFO, in_Od
                                                                                                                        )
                                                      )
                    ' If a parental leave starts the day after this leave ends (in_Do + 1),
                    ' nothing is written here, because the leaves continue without a break.
                    Dim objNepritomnost As tPamNepritomnost = EditUOW.FindObject(Of tPamNepritomnost)(CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}=?",
                                                                                                                in_PracPomer.Oid, enumDruhNepritomnosti.Rodičovská_dovolenka, in_Do.AddDays(1)))
                    If objNepritomnost IsNot Nothing Then Return
                End If
            Case enumDruhNepritomnosti.Rodičovská_dovolenka
                ' Parental leave matches an existing record by its interruption end date equal to
                ' in_Do.
                ObjRLFO = EditUOW.FindObject(GetType(tPamRegistracnyListFO),
                                                  CriteriaOperator.Parse(String.Format("{0}=? And {1} = ? And {2}=?", NameOf(tPamRegistracnyListFO.PracovnyPomer), NameOf(tPamRegistracnyListFO.TypRLFO),
                                                                                                                    NameOf(tPamRegistracnyListFO.DatumZanikuPrerusenia)), in_PracPomer.Oid, in_TypRLFO, in_Do
                                                                                                                    )
                                                  )
            ' For any other kind of absence no lookup is done, so a new record is always created.
            Case Else
        End Select
        If IsNothing(ObjRLFO) = True Then
            ObjRLFO = New tPamRegistracnyListFO(EditUOW)
            ObjRLFO.PorCis = CInt(EditUOW.Evaluate(Of tPamRegistracnyListFO)(CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1
            ObjRLFO.DatumVvytvorenia = Now
        Else
            ' An already sent record is left untouched. Instead, a notice is logged asking the
            ' user to check the RLFO and send it.
            If ObjRLFO.DatumOdoslania > Date.MinValue Then
                ZapisOznameniaPriVypocte(in_PracPomer, Rok, Mesiac, in_DruhNepritomnosti.GetDescription & " - Skontrolujte RLFO do SP, jeho správnosť a odoslanie!", False, "")
                Return
            End If
        End If
        ObjRLFO.iMesiac = in_Od.Month
        ObjRLFO.iRok = in_Od.Year
        ObjRLFO.Zamestnanec = EditUOW.FindObject(Of tPamKmen)(CriteriaOperator.Parse("Oid=? ", in_PracPomer.Zamestnanec.Oid))
        ObjRLFO.PracovnyPomer = EditUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Oid=? ", in_PracPomer.Oid))
        ObjRLFO.Identifikator = in_PracPomer.Oid
        ObjRLFO.Personalista = EditUOW.AplikaciaData.AktualnyUzivatelFromUnit(EditUOW)
        ObjRLFO.DatumVznikuPoistenia = in_PracPomer.Zaciatok
        ObjRLFO.DatumZanikuPoistenia = in_PracPomer.Koniec
        ObjRLFO.DatumVznikuPravnehoVztahu = in_PracPomer.Zaciatok
        ' DatumVznikuZmeny is the end of the leave here, unlike the interruption record, where it
        ' is the start.
        ObjRLFO.DatumVznikuZmeny = in_Do
        Select Case in_DruhNepritomnosti
            Case enumDruhNepritomnosti.Materské, enumDruhNepritomnosti.Otcovské, enumDruhNepritomnosti.Rod_dov_Hendikepované_dieta
                If in_PracPomer.Zamestnanec.Pohlavie = enumPohlavie.Muž Then
                    ObjRLFO.DatumSkonceniaMD = in_Do
                Else
                    ObjRLFO.DatumSkonceniaRD = in_Do
                End If
            Case enumDruhNepritomnosti.Rodičovská_dovolenka
                ObjRLFO.DatumSkonceniaRD = in_Do
                ObjRLFO.DatumZanikuPrerusenia = in_Do
                ObjRLFO.DatumVznikuPrerusenia = in_Od
                ' Parental leave also fills the interruption dates and the reason with code "6".
                ObjRLFO.DovodPrerusenia = EditUOW.FindObject(Of tCisDovodPrerusenia)(CriteriaOperator.Parse("Kod=? ", "6"))
            Case Else
        End Select
        ObjRLFO.DruhNepritomnosti = in_DruhNepritomnosti
        ObjRLFO.ObdobieOd = in_Od
        ObjRLFO.ObdobieDo = in_Do
        ObjRLFO.TypRLFO = in_TypRLFO
        ObjRLFO.SaveAndCommit()
    End Sub

    ''' <summary>
    ''' Returns True when the gross wage exceeds MaxVyskaPreDNO and the employment lasts into the
    ''' month after Rok/Mesiac. This only applies while the employee's RLFO kind equals
    ''' PamCas_PracovneVolnoBezNahrady; otherwise the result is False.
    ''' </summary>
    Private Function PrekrocenieDN(ByRef in_PracPomer As tPamPracovnyPomer, ByVal in_HrubaMzda As Decimal) As Boolean
        PrekrocenieDN = False
        If in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = PamCas_PracovneVolnoBezNahrady Then
            Dim aktRok = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok
            Dim aktMesiac = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac
            ' nastavím si obdobie, aby som vytáhol z globalných nastavení správny max. vzrast
            CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = in_PracPomer.Zaciatok.Year
            CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = in_PracPomer.Zaciatok.Month
            Dim MaxVzrast As Double = CDbl(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.MaxVyskaPreDNO)
            ' vrátim nastavenia
            CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = aktRok
            CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = aktMesiac

            If CDbl(in_HrubaMzda) >
                    MaxVzrast Then
                ' ak je koniec pracovneho pomeru alebo je v inom nasledujucom mesiaci, kedy ho ide zaratat, prerusi sa
                If in_PracPomer.Koniec <> Nothing AndAlso in_PracPomer.Koniec >= (New DateTime(Rok, Mesiac, 1)).AddMonths(1) OrElse in_PracPomer.Koniec = Nothing Then
                    PrekrocenieDN = True
                Else
                    PrekrocenieDN = False
                End If
            Else
                PrekrocenieDN = False
            End If
            ' pokial je pomer dlhsi ako rok, automaticky uz nebude mat moznost parovat NV bez nahrady s PN
            ' ak prekročí, vráti sa naspäť pre dochádzku na riadnu DNO
            If PrekrocenieDN OrElse (New DateTime(in_PracPomer.Zaciatok.Year, in_PracPomer.Zaciatok.Month, 1)).AddYears(1) < New DateTime(Rok, Mesiac, 1) Then
                ' The employment's parameters are changed in memory only; nothing is committed
                ' here.
                in_PracPomer.Parametre.DruhRLFO = EditUOW.FindObject(Of tcisDruhRLFO)(CriteriaOperator.Parse($"{NameOf(tcisDruhRLFO.TypZamestnancaSPcislo)}=?", 1))
            End If
        End If
    End Function

    ''' <summary>
    ''' Uzavretie mzdovej uzávierky.
    ''' </summary>
    ''' <param name="in_Uzamknute">Uzavretie alebo zrušenie obdobia.</param>
    Public Sub MesacnaUzavierka(ByVal in_Uzamknute As Boolean, Optional in_zamestnanecOid As Guid = Nothing)
        ' A separate unit of work is used and committed once at the end, then disposed by Using.
        Using UOW As New UnitOfWorkEcoSun(AplikaciaData)
            Dim filter As CriteriaOperator = Nothing
            ' The default Guid (Nothing) means all employees; otherwise only that employee's
            ' records are affected.
            If in_zamestnanecOid = Guid.Empty Then
                ' Only records still in the opposite state are selected, so repeating the call
                ' changes nothing.
                filter = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Uzamknute)}=?", Me.Mesiac, Me.Rok, Not in_Uzamknute)
            Else

                filter = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.Mesiac)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Uzamknute)}=? And {NameOf(tPamMzdyVypocet.PracPomer)}.{NameOf(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=?", Me.Mesiac, Me.Rok, Not in_Uzamknute, in_zamestnanecOid)
            End If
            Dim colMzdyVypoceet As New XPCollectionSun(UOW, GetType(tPamMzdyVypocet), filter)

            For Each MzdyVypocet As tPamMzdyVypocet In colMzdyVypoceet
                MzdyVypocet.Uzamknute = in_Uzamknute
                MzdyVypocet.Save()
            Next

            ' The period lock is set on the stored global settings and mirrored in the in-memory
            ' settings, so the current session sees it without reloading.
            Dim objPamGlobal As tNastaveniaPamGlobal = UOW.FindObject(Of tNastaveniaPamGlobal)(
                CriteriaOperator.Parse($"{NameOf(tNastaveniaPamGlobal.Mesiac)}=? And {NameOf(tNastaveniaPamGlobal.Rok)}=?",
                                       Mesiac, Rok))
            If objPamGlobal IsNot Nothing Then
                objPamGlobal.ZamokObdobia = in_Uzamknute
                CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.ZamokObdobia = in_Uzamknute
            End If
            UOW.CommitChanges()
        End Using

    End Sub

End Class

End Namespace

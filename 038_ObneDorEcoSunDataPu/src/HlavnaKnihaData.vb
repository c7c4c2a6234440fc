' Rebuilds the general ledger table tHlavnaKniha from journal rows (tDennik). VynulujZaznamy first
' clears all monthly totals and the Spracovane flag. GenerujNew then groups the filtered journal
' by account, and also by HS when the global setting asks for it, finds or creates one ledger
' record per key, and writes monthly debit and credit sums through NastavMdDl. For accounts
' starting with 5 or 6, a second pass adds the monthly balance to the record of the account named
' by GlobalPu.UcetHV; at the end, unprocessed records are deleted, except active accounts with a
' nonzero OkStav00.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Public Class HlavnaKnihaData
    Private oAplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' The argument must actually be an AplikaciaDataEcosun, because it is assigned to a field of
    ''' that type; any other AplikaciaData fails at run time.
    ''' </summary>
    Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Says whether the current account is split by HS; it is reset from HKPoHS on each loop item
    ''' and can then be narrowed by the account's own SledovatHS.
    ''' </summary>
    Dim PoHS As Boolean = False
    ''' <summary>
    ''' Copy of GlobalPu.SledovatHkPoHs taken at the start of GenerujNew; it decides whether the
    ''' outer grouping includes HS.
    ''' </summary>
    Dim HKPoHS As Boolean = False
    ''' <summary>
    ''' Accounts already handled once in HS mode although they do not track HS; later keys of the
    ''' same account are skipped because the first key already summed all of its HS together. The
    ''' list lives on the instance, so it carries over to later calls on the same object.
    ''' </summary>
    Dim ZoznamUctovNesldovatHS As New List(Of tUcetAnalytika)
    Public Event ImportPriebehEvent(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
    ''' <summary>
    ''' Raises ImportPriebehEvent with the arguments unchanged. GenerujNew calls it once before the
    ''' loop with infoValue -1, the key count plus one in info3 and Cancel True; once per key with
    ''' the running index; and once after the loop with -3.
    ''' </summary>
    Sub ImportPriebeh(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
        RaiseEvent ImportPriebehEvent(info1, info2, info3, infoValue, Cancel, Progress2)
    End Sub
    ''' <summary>
    ''' Forwards to GenerujNew. Dates left at their default are passed on as they are and go through
    ''' the IsNotEmpty checks there; Priebezne False limits the sums to posted documents.
    ''' </summary>
    Public Sub Generuj(Optional OdDatumu As Date = Nothing, Optional DoDatumu As Date = Nothing, Optional Priebezne As Boolean = False)

        GenerujNew(OdDatumu, DoDatumu, Priebezne)


    End Sub
#Region "nova verzia prepoctu HK"
    Sub GenerujNew(Optional OdDatumu As Date = Nothing, Optional DoDatumu As Date = Nothing, Optional Priebezne As Boolean = False)
        ' OdDatumu a DoDatumu obmedzuju pohyby dennika, ktore sa zapocitaju do hlavnej knihy
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        ' When the unit of work does not ignore locked periods and the year is locked for
        ' tHlavnaKniha, nothing is cleared or recomputed, and the unit of work is disposed before
        ' returning.
        If Not uow.IgnorovatZamknuteObdobie Then
            If uow.AplikaciaData.JeZamknutyRokPreAplikaciu(uow.GetClassInfo(GetType(tHlavnaKniha))) Then
                uow.Dispose()
                Return
            End If
        End If

        ' Settings are reloaded before SledovatHkPoHs and UcetHV are read below.
        oAplikaciaData.Nastavenia.GlobalPu.DeepReloadBezKolekcii()

        ' VynulujZaznamy runs next in its own unit of work and clears totals and Spracovane before
        ' any sum is written; the final deletion relies on that flag.
        HKPoHS = oAplikaciaData.Nastavenia.GlobalPu.SledovatHkPoHs ' nastavenie v zelenom nastaveni
        ' Ak je v nastaveni Hk teda HKPoHS = True vynulovat sa musia zaznamy a prepocitat
        VynulujZaznamy()

        Dim qDennik = New DevExpress.Xpo.XPQuery(Of tDennik)(uow)
        Dim qDennikPol As IQueryable(Of tDennik)

        ' rozsah miesiacov v prepocte - Priebezne = False, spocitavaju sa len zauctovane doklady
        ' Priebezne = True spocitavaju sa aj nezauctovane doklady
        Const pKoniecObdobia As Integer = 13
        ' Both branches drop rows whose document period month is 13; only the branch without
        ' Priebezne also requires the document to be posted (Zauctovane).
        If Priebezne Then
            qDennikPol = qDennik.Where(Function(x) x.DennikDoklad.ObdobieMesiac <> pKoniecObdobia)
        Else
            qDennikPol = qDennik.Where(Function(x) x.DennikDoklad.Zauctovane = True And x.DennikDoklad.ObdobieMesiac <> pKoniecObdobia)
        End If

        ' Date bounds compare only the date part and include both ends, so equal OdDatumu and
        ' DoDatumu select one whole day; each bound is added only when IsNotEmpty accepts it.
        If OdDatumu.IsNotEmpty Then
            qDennikPol = qDennikPol.Where(Function(x) x.Datum.Date >= OdDatumu.Date)
        End If
        If DoDatumu.IsNotEmpty Then
            qDennikPol = qDennikPol.Where(Function(x) x.Datum.Date <= DoDatumu.Date)
        End If
#Region "pohyby po sumarizacii"
        Dim pohybyPoSumarizacii As IQueryable(Of DenPohHK) = Nothing
        ' This grouping yields only distinct keys: one DenPohHK per account, or per account and HS
        ' pair in HS mode. The sums are computed later, per key; with HS off, HS is set to
        ' Nothing.
        If HKPoHS Then
            pohybyPoSumarizacii = From doklady In qDennikPol
                                  Group By doklady.Ucet, doklady.HS
                                  Into g = Group
                                  Select New DenPohHK With {.Ucet = Ucet, .HS = HS}
        Else
            pohybyPoSumarizacii = From doklady In qDennikPol
                                  Group By doklady.Ucet
                                  Into g = Group
                                  Select New DenPohHK With {.Ucet = Ucet, .HS = Nothing}
        End If

#End Region

        Dim countRekordovHK As Integer
        ' Count runs the grouping query once just for the progress total; the For Each below runs
        ' it again.
        countRekordovHK = pohybyPoSumarizacii.Count

        ' bude sa aktualizovat polozka v hk , ktora je vo formate datum
        Dim aktPolozka As tHlavnaKniha = Nothing ' najdeny zaznam
        ' Created with loading disabled, so it holds only records added in this run; it is the
        ' fallback lookup for new records that the database search does not return.
        Dim ColIms As New XPCollection(Of tHlavnaKniha)(uow, False)
        Dim aktIdx As Integer = 0
        Dim countFor As Integer = 1
        Dim aktUcet As String = String.Empty
        Dim cTyp As Integer = 0
        ' Target record of the second pass for 5 and 6 accounts, fetched by the Oid stored in
        ' GlobalPu.UcetHV.
        Dim zaradenie As tUcetAnalytika = uow.GetObjectByOid(Of tUcetAnalytika)(oAplikaciaData.Nastavenia.GlobalPu.UcetHV)
        Dim pohybyPoSumarizaciiaSpocitani As IQueryable(Of DenPohHK)
        ' pokial Update 0-hy nastal update mozem prepocitat
        ImportPriebeh("Prepočet Hlavnej knihy ", String.Empty, (countRekordovHK + 1).ToString, -1, True, False)

        For Each itm As DenPohHK In pohybyPoSumarizacii
            PoHS = HKPoHS
            ' In HS mode, an account that does not track HS is processed only at its first key,
            ' with PoHS False, which sums all its HS into one record; its later keys are skipped.
            If HKPoHS Then
                ' vyuzitelny v prepoctoch  - ALE - v pripade , ze je v nastaveni zrusene sledovat HS a uz sa 
                ' Sumarizacia po HS vykonala - rozsledovanie HS bude znovu od rekordu kde zaznam bude nastaveny na 1
                If ZoznamUctovNesldovatHS.Contains(itm.Ucet) Then Continue For
                ' A key without an account keeps PoHS from the setting; it writes nothing further
                ' down because aktUcet is empty.
                If itm.Ucet IsNot Nothing Then
                    PoHS = itm.Ucet.SledovatHS
                    If Not itm.Ucet.SledovatHS Then ZoznamUctovNesldovatHS.Add(itm.Ucet)
                End If
            End If

            ' Cancellation is checked once per key. The flag is reset so the next run does not
            ' start cancelled, and the cleanup after the loop still runs.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            ' z udajov vytvari tabulku v hk pre ucet / prva polozka je 1. strana druha strana suvaha bilancia
            aktUcet = itm.Ucet?.Ucet
            ' Example: account 602 gives cTyp 6 and two passes, 518 gives cTyp 5 and two passes,
            ' 311 gives one pass with cTyp 0. A key with an empty account number writes nothing
            ' but still advances the progress index.
            cTyp = 0 : countFor = 1
            If Not String.IsNullOrEmpty(aktUcet) Then
                If aktUcet(0) = "6" Then
                    cTyp = 6 : countFor = 2
                ElseIf aktUcet(0) = "5" Then
                    cTyp = 5 : countFor = 2
                End If
                For i As Integer = 1 To countFor
                    ' next pre zauctovanie v na ucte 0 - 1 rozvaha - 2 vysledovka - aj vo forme vysledovky
                    ' obrate sa hodnota ms zostava !!
                    Dim krit As CriteriaOperator
                    ' Pass 1 targets the account's own record, pass 2 the UcetHV record; in HS
                    ' mode both must also match the key's HS, or have a null HS when the key has
                    ' none.
                    If i = 2 Then ' vysledovka vynulovat iba vysledovke 
                        krit = CriteriaOperator.Parse("Ucet.Oid=?", zaradenie.Oid)
                    Else
                        krit = CriteriaOperator.Parse("Ucet.Oid=?", itm.Ucet.Oid)
                    End If
                    If PoHS Then
                        Dim krit2 As CriteriaOperator = Nothing
                        If itm.HS IsNot Nothing Then
                            krit2 = CriteriaOperator.Parse("HS.Oid=?", itm.HS.Oid)
                        Else : krit2 = CriteriaOperator.Parse("isnull(HS)")
                        End If
                        krit = CriteriaOperator.And(krit, krit2)
                    End If

                    ' Lookup order: first persisted records through FindObject, then this run's
                    ' new records in ColIms with the same criteria. The filter is cleared
                    ' afterwards so later checks see the whole collection.
                    aktPolozka = uow.FindObject(Of tHlavnaKniha)(krit)
                    If aktPolozka Is Nothing Then
                        ColIms.Filter = krit ' kryje skryte AND
                        If ColIms.Count > 0 Then aktPolozka = ColIms(0)
                        ColIms.Filter = Nothing
                    End If
                    If aktPolozka Is Nothing Then
                        ' When nothing matches, a new record is created for the pass target and
                        ' HS, with WriteLog off, and added to ColIms, so later keys that hit the
                        ' same target (chiefly the UcetHV record) reuse it.
                        aktPolozka = New tHlavnaKniha(uow)
                        aktPolozka.WriteLog = False
                        If i = 2 Then
                            aktPolozka.Ucet = zaradenie
                        Else
                            aktPolozka.Ucet = uow.GetObjectByKey(Of tUcetAnalytika)(itm.Ucet.Oid)
                        End If
                        If PoHS Then
                            If itm.HS IsNot Nothing Then aktPolozka.HS = uow.GetObjectByKey(Of tHS)(itm.HS.Oid)
                        End If
                        ColIms.Add(aktPolozka)
                    End If

                    ' pohyby uctu po sumarizacii a spocitani za obdobia
                    If Not PoHS Then
                        ' Per-month sums of MaDat and Dal for this key's account over the same
                        ' filtered journal, giving one row per month, and per HS in HS mode.
                        pohybyPoSumarizaciiaSpocitani = From doklady In qDennikPol
                                                        Order By doklady.Ucet.Ucet, doklady.ObdobieMesiac
                                                        Where doklady.Ucet.Oid = itm.Ucet.Oid
                                                        Group By doklady.Ucet, doklady.ObdobieMesiac
                                                        Into sumMaDat = Sum(doklady.MaDat), sumDal = Sum(doklady.Dal)
                                                        Select New DenPohHK With {
                                                            .ObdobieMesiac = ObdobieMesiac, .sumMaDat = sumMaDat, .sumDal = sumDal, .Ucet = Ucet
                                                        }
                    Else
                        pohybyPoSumarizaciiaSpocitani = From doklady In qDennikPol
                                                        Order By doklady.Ucet.Ucet, doklady.ObdobieMesiac, doklady.HS
                                                        Where doklady.Ucet.Oid = itm.Ucet.Oid
                                                        Group By doklady.Ucet, doklady.ObdobieMesiac, doklady.HS
                                                        Into sumMaDat = Sum(doklady.MaDat), sumDal = Sum(doklady.Dal)
                                                        Select New DenPohHK With {
                                                            .ObdobieMesiac = ObdobieMesiac, .sumMaDat = sumMaDat, .sumDal = sumDal, .Ucet = Ucet, .HS = HS
                                                        }
                    End If

                    ' In HS mode, only rows holding the same HS object as the key are applied;
                    ' rows with other HS values are handled when their own key comes up.
                    For Each pohyb As DenPohHK In pohybyPoSumarizaciiaSpocitani
                        If PoHS Then
                            If itm.HS Is pohyb.HS Then NastavMdDl(aktPolozka, pohyb.ObdobieMesiac, pohyb.sumMaDat, pohyb.sumDal, If(i = 2, cTyp, 0))
                        Else
                            ' Pass 1 passes type 0, so the month columns are overwritten; pass 2
                            ' passes cTyp, so the month balance is added to the UcetHV record.
                            NastavMdDl(aktPolozka, pohyb.ObdobieMesiac, pohyb.sumMaDat, pohyb.sumDal, If(i = 2, cTyp, 0))
                        End If
                    Next

                    If Not PoHS Then aktPolozka.HS = Nothing
                    aktPolozka.WriteLog = False
                    ' Each pass is committed on its own, so accounts already handled stay written
                    ' if a later pass fails.
                    uow.CommitChanges()
                Next
            End If

            aktIdx += 1
            ' aktPolozka is the record of the last pass, so for 5 and 6 accounts the message shows
            ' the UcetHV account; for a key with an empty account it shows the previous key's
            ' record, or blanks when there is none yet.
            ImportPriebeh($"{aktPolozka?.Ucet?.Ucet} - {aktPolozka?.Ucet?.Nazov}", "-", String.Empty, aktIdx, False, False)

        Next
        ImportPriebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' definitvne vymazat neaktivne vety
        Dim ColDel As New XPCollection(Of tHlavnaKniha)(uow)
        ' pohyby v paramentrickej forme vymazat 
        Dim zoznamNeprepocitat = (From x In ColDel Where Not x.Spracovane).ToList

        ' Unprocessed records are split. Active accounts with a nonzero OkStav00 are kept and only
        ' marked modified; every other unprocessed record is deleted. Example: an active account
        ' with OkStav00 of 500 and no journal rows in range stays, with its months zeroed.
        Dim zoznamSur As List(Of tHlavnaKniha) = (From h In zoznamNeprepocitat Where h.Ucet.Typ = eTypUctu.Aktívny And h.OkStav00 <> 0 Select h).ToList

        zoznamNeprepocitat = (From h In zoznamNeprepocitat Where Not (h.Ucet.Typ = eTypUctu.Aktívny And h.OkStav00 <> 0) Select h).ToList

        For Each hk As tHlavnaKniha In zoznamSur
            hk.SetModified()
        Next

        ' After a cancel, this also deletes the records of keys not reached yet, since their
        ' Spracovane is still False.
        uow.Delete(zoznamNeprepocitat)
        uow.CommitChanges()
        uow.Dispose()

    End Sub
#End Region
    ''' <summary>
    ''' Variant of GenerujNew without the locked-period check, date range or Priebezne mode. It
    ''' groups posted journal rows directly by account, month and, optionally, HS, and writes each
    ''' grouped row with one NastavMdDl call per pass.
    ''' </summary>
    Private Sub GenerujOld()

        oAplikaciaData.Nastavenia.GlobalPu.DeepReloadBezKolekcii()
        ' Here PoHS comes only from the global setting; the account's own SledovatHS is not
        ' consulted.
        PoHS = oAplikaciaData.Nastavenia.GlobalPu.SledovatHkPoHs

        ' Ak je v nastaveni Hk teda HKPoHS = True vynulovat sa musia zaznamy a prepocitat
        VynulujZaznamy()

        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        Dim qDennik = New DevExpress.Xpo.XPQuery(Of tDennik)(uow)

        Dim qDennikPol = qDennik.Where(Function(x) x.DennikDoklad.Zauctovane = True And x.DennikDoklad.ObdobieMesiac <> 13)

        Dim pohybyPoSumarizacii As IQueryable(Of DenPohHK)

        If PoHS Then
            pohybyPoSumarizacii = From doklady In qDennikPol
                                  Order By doklady.Ucet.Ucet, doklady.ObdobieMesiac, doklady.HS
                                  Group By doklady.Ucet, doklady.ObdobieMesiac, doklady.HS
                                  Into sumMaDat = Sum(doklady.MaDat), sumDal = Sum(doklady.Dal)
                                  Select New DenPohHK With {
                                      .ObdobieMesiac = ObdobieMesiac, .sumMaDat = sumMaDat, .sumDal = sumDal, .Ucet = Ucet, .HS = HS}
        Else ' nesedovane HS , iba ukazovatel a sum HS vzdy 0
            pohybyPoSumarizacii = From doklady In qDennikPol
                                  Order By doklady.Ucet.Ucet, doklady.ObdobieMesiac
                                  Group By doklady.Ucet, doklady.ObdobieMesiac
                                  Into sumMaDat = Sum(doklady.MaDat), sumDal = Sum(doklady.Dal)
                                  Select New DenPohHK With {
                                      .ObdobieMesiac = ObdobieMesiac, .sumMaDat = sumMaDat, .sumDal = sumDal, .Ucet = Ucet}
        End If

        Dim countRekordovHK As Integer
        countRekordovHK = pohybyPoSumarizacii.Count
        ' bude sa aktualizovat polozka v hk , ktora je vo formate datum
        Dim aktPolozka As tHlavnaKniha = Nothing ' najdeny zaznam
        Dim ColIms As New XPCollection(Of tHlavnaKniha)(uow, False)
        Dim aktIdx As Integer = 0
        Dim countFor As Integer = 1
        Dim aktUcet As String = String.Empty
        Dim cTyp As Integer = 0
        Dim zaradenie As tUcetAnalytika = uow.GetObjectByOid(Of tUcetAnalytika)(oAplikaciaData.Nastavenia.GlobalPu.UcetHV)
        ' pokial Update 0-hy nastal update mozem prepocitat
        ImportPriebeh("Prepočet Hlavnej knihy ", String.Empty, (countRekordovHK + 1).ToString, -1, True, False)

        ' Each key here is already an account, month and HS group, so the same ledger record is
        ' found again for every month of that account.
        For Each itm As DenPohHK In pohybyPoSumarizacii

            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            ' z udajov vytvari tabulku v hk pre ucet / prva polozka je 1. strana druha strana suvaha bilancia
            aktUcet = itm.Ucet?.Ucet
            cTyp = 0 : countFor = 1
            If Not String.IsNullOrEmpty(aktUcet) Then
                If aktUcet(0) = "6" Then
                    cTyp = 6 : countFor = 2
                ElseIf aktUcet(0) = "5" Then
                    cTyp = 5 : countFor = 2
                End If
                For i As Integer = 1 To countFor
                    ' next pre zauctovanie v na ucte 0 - 1 rozvaha - 2 vysledovka - aj vo forme vysledovky
                    ' obrate sa hodnota ms zostava !!
                    Dim krit As CriteriaOperator
                    If i = 2 Then ' vysledovka vynulovat iba vysledovke 
                        krit = CriteriaOperator.Parse("Ucet.Oid=?", zaradenie.Oid)
                    Else
                        krit = CriteriaOperator.Parse("Ucet.Oid=?", itm.Ucet.Oid)
                    End If
                    If PoHS Then
                        Dim krit2 As CriteriaOperator = Nothing
                        If itm.HS IsNot Nothing Then
                            krit2 = CriteriaOperator.Parse("HS.Oid=?", itm.HS.Oid)
                        Else : krit2 = CriteriaOperator.Parse("isnull(HS)")
                        End If
                        krit = CriteriaOperator.And(krit, krit2)
                    End If

                    aktPolozka = uow.FindObject(Of tHlavnaKniha)(krit)
                    If aktPolozka Is Nothing Then
                        ColIms.Filter = krit ' kryje skryte AND
                        If ColIms.Count > 0 Then aktPolozka = ColIms(0)
                        ColIms.Filter = Nothing
                    End If
                    If aktPolozka Is Nothing Then
                        aktPolozka = New tHlavnaKniha(uow)
                        aktPolozka.WriteLog = False
                        If i = 2 Then
                            aktPolozka.Ucet = zaradenie
                        Else
                            aktPolozka.Ucet = uow.GetObjectByKey(Of tUcetAnalytika)(itm.Ucet.Oid)
                        End If
                        If PoHS Then
                            If itm.HS IsNot Nothing Then aktPolozka.HS = uow.GetObjectByKey(Of tHS)(itm.HS.Oid)
                        End If
                        ColIms.Add(aktPolozka)
                    End If

                    ' One NastavMdDl call per grouped row: type 0 overwrites that month, while
                    ' type 5 or 6 adds to the UcetHV record.
                    NastavMdDl(aktPolozka, itm.ObdobieMesiac, itm.sumMaDat, itm.sumDal, If(i = 2, cTyp, 0))
                    If Not PoHS Then aktPolozka.HS = Nothing
                    uow.CommitChanges()
                Next
            End If

            aktIdx += 1
            ImportPriebeh($"{aktPolozka?.Ucet?.Ucet} - {aktPolozka?.Ucet?.Nazov}", "-", String.Empty, aktIdx, False, False)

        Next
        ImportPriebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' definitvne vymazat neaktivne vety
        Dim ColDel As New XPCollection(Of tHlavnaKniha)(uow)
        ' pohyby v paramentrickej forme vymazat 
        Dim zoznamNeprepocitat = (From x In ColDel Where Not x.Spracovane).ToList
        ' Unlike GenerujNew, this deletes every unprocessed record, with no exception for active
        ' accounts.
        uow.Delete(zoznamNeprepocitat)
        uow.CommitChanges()

    End Sub
    ''' <summary>
    ''' Resets ledger records through BatchUpdate calls in one unit of work, without building a
    ''' ledger object per record.
    ''' </summary>
    Private Sub VynulujZaznamy()

        Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
            ' The Oids of records whose account type is Aktívny are put in braces and joined into
            ' a 'not Oid in (...)' criteria, so the 00 columns are cleared only on records of
            ' other account types. When there is no active record, the criteria stays Nothing, the
            ' same value the later calls use.
            Dim zoznamHlavnejKnihy = From h In uow.Query(Of tHlavnaKniha)() Where h.Ucet.Typ = eTypUctu.Aktívny
            Dim zoznamHlavnejKnihyS = (From h In zoznamHlavnejKnihy Select h.Oid).ToList
            Dim zoznamHlavnejKnihySt = zoznamHlavnejKnihyS.ConvertAll(Function(x) "{" & x.ToString & "}").ToArray
            Dim zoznamHlavnejKnihySj As String = String.Join(", ", zoznamHlavnejKnihySt)

            Dim cbNotInOidSur As CriteriaOperator
            If zoznamHlavnejKnihySt.Length = 0 Then
                cbNotInOidSur = Nothing
            Else
                cbNotInOidSur = CriteriaOperator.Parse(String.Format("not Oid in ({0})", zoznamHlavnejKnihySj))
            End If
            ' vynulovat hodnoty tych co podliehaju prepoctu
            Dim cbNull As CriteriaOperator = Nothing

            ' Only Dal00, MaDat00 and Rozdiel00 are cleared here. OkStav00 is left alone, and it
            ' is the column the deletion exception in GenerujNew checks.
            uow.BatchUpdate(Of tHlavnaKniha)(
                Function() New tHlavnaKniha(uow) With {
                    .Dal00 = 0,
                    .MaDat00 = 0,
                    .Rozdiel00 = 0},
                cbNotInOidSur, False)
            ' TOTO VYNULA BEZ POHB. KDE AKTIVA
            uow.BatchUpdate(Of tHlavnaKniha)(
                Function() New tHlavnaKniha(uow) With {
                    .MinRokMD = 0,
                    .MinRokDL = 0,
                    .MinRokRozdiel = 0,
                    .Spracovane = False},
                cbNull, False)
            ' The call before this one clears the MinRok values and Spracovane with the Nothing
            ' criteria; the final deletion in GenerujNew depends on that. All twelve monthly MaDat
            ' and Dal columns are cleared so that the additions NastavMdDl makes for 5 and 6
            ' accounts start from zero.
            uow.BatchUpdate(Of tHlavnaKniha)(
                Function() New tHlavnaKniha(uow) With {
                    .Dal01 = 0,
                    .Dal02 = 0,
                    .Dal03 = 0,
                    .Dal04 = 0,
                    .Dal05 = 0,
                    .Dal06 = 0,
                    .Dal07 = 0,
                    .Dal08 = 0,
                    .Dal09 = 0,
                    .Dal10 = 0,
                    .Dal11 = 0,
                    .Dal12 = 0,
                    .MaDat01 = 0,
                    .MaDat02 = 0,
                    .MaDat03 = 0,
                    .MaDat04 = 0,
                    .MaDat05 = 0,
                    .MaDat06 = 0,
                    .MaDat07 = 0,
                    .MaDat08 = 0,
                    .MaDat09 = 0,
                    .MaDat10 = 0,
                    .MaDat11 = 0,
                    .MaDat12 = 0},
                cbNull, False)

            ' The Pocstav, OkStav and Rozdiel columns for months 01 to 12 are cleared as well;
            ' GenerujNew does not set them again.
            uow.BatchUpdate(Of tHlavnaKniha)(
                Function() New tHlavnaKniha(uow) With {
                    .Pocstav01 = 0,
                    .Pocstav02 = 0,
                    .Pocstav03 = 0,
                    .Pocstav04 = 0,
                    .Pocstav05 = 0,
                    .Pocstav06 = 0,
                    .Pocstav07 = 0,
                    .Pocstav08 = 0,
                    .Pocstav09 = 0,
                    .Pocstav10 = 0,
                    .Pocstav11 = 0,
                    .Pocstav12 = 0,
                    .OkStav01 = 0,
                    .OkStav02 = 0,
                    .OkStav03 = 0,
                    .OkStav04 = 0,
                    .OkStav05 = 0,
                    .OkStav06 = 0,
                    .OkStav07 = 0,
                    .OkStav08 = 0,
                    .OkStav09 = 0,
                    .OkStav10 = 0,
                    .OkStav11 = 0,
                    .OkStav12 = 0,
                    .Rozdiel01 = 0,
                    .Rozdiel02 = 0,
                    .Rozdiel03 = 0,
                    .Rozdiel04 = 0,
                    .Rozdiel05 = 0,
                    .Rozdiel06 = 0,
                    .Rozdiel07 = 0,
                    .Rozdiel08 = 0,
                    .Rozdiel09 = 0,
                    .Rozdiel10 = 0,
                    .Rozdiel11 = 0,
                    .Rozdiel12 = 0},
                cbNull, False)

        End Using

    End Sub

    ''' <summary>
    ''' Projection target of the grouping queries. The key query fills only Ucet and HS; the
    ''' per-month queries also fill ObdobieMesiac and the two sums.
    ''' </summary>
    Private Class DenPohHK
        ' polozky pre naplnu Hl.knihy po denniku
        Public ObdobieMesiac As Integer
        Public sumMaDat As Decimal
        Public sumDal As Decimal
        Public Ucet As tUcetAnalytika
        Public HS As tHS
    End Class

    Private Sub NastavMdDl(hk As tHlavnaKniha, ObdobieMesiac As Integer, sumMaDat As Decimal,
                            sumDal As Decimal, AkyJeTyp As Integer)
        Dim ObdMes As Integer = ObdobieMesiac
        Dim smMd As Decimal = sumMaDat
        Dim smDd As Decimal = sumDal
        Dim rozdPom As Decimal
        ' The month number is padded to two digits to form the property names, so month 4
        ' addresses MaDat04 and Dal04.
        Dim strMesiac As String = ObdMes.ToString.PadLeft(2, "0"c)
        ' Type 0 overwrites both month columns with the sums.
        If AkyJeTyp = 0 Then
            hk.SetMemberValue(String.Concat("MaDat", strMesiac), smMd)
            hk.SetMemberValue(String.Concat("Dal", strMesiac), smDd)
        Else
            ' Example: a 5 account with month 4 sums of MD 1000 and D 200 adds 800 to MaDat04 of
            ' the target record; a 6 account with MD 100 and D 700 adds 600 to Dal04. Calls from
            ' different accounts accumulate on the UcetHV record.
            If AkyJeTyp = 5 Then ' ma dn 
                rozdPom = smMd - smDd
                hk.SetMemberValue(String.Concat("MaDat", strMesiac), hk.GetMemberValue(String.Concat("MaDat", strMesiac)) + rozdPom)
            ElseIf AkyJeTyp = 6 Then ' dl
                rozdPom = smDd - smMd
                hk.SetMemberValue(String.Concat("Dal", strMesiac), hk.GetMemberValue(String.Concat("Dal", strMesiac)) + rozdPom)
            End If
        End If
        ' Spracovane marks the record as written in this run; records still False after the loop
        ' are candidates for deletion.
        hk.Spracovane = True
    End Sub
End Class

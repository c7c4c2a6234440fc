' Part of tDokladFS that builds a credit note from an existing document, reacts to property
' changes and saves, and keeps the unique-number fields in step.
' PriradDokladNaStorno_SpravZDokladuDobropis loads the original from the current unit of work or
' takes a previous-year object, then copies its header and items into the credit note. It negates
' quantities, releases any delivery notes collected under it and records the original's Oid.
' OnChanged recalculates UniqueCislo and UniqueCisloFA whenever Cislo, CisloFa or Typ change. Its
' remaining rules, like OnSaved's follow-up work, run only while AplikacnaLogikaVypnuta is False.
' OnSaved sets source orders to Expedovana and starts the card, serial-number, asset and
' pre-posting recalculations.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tDokladFS
    Inherits tDoklad

#Region "Prepocty"

#End Region 'Prepocty

#Region "Metody"

#Region "Metody - Fiskalizacne"

#Region "Metody - Bionabrezka"

    Private Sub NastavStornoNaObjednavkach(ByVal ldokladDobropisovanehoDokladu As tDokladFS)
        ' This only runs under the Miverio setting and only for VE originals. Orders without a
        ' source OPF document are skipped.
        If Not Uow.AplikaciaDataEcoSun.SpolocneAppData.Miverio Then Return
        ' Each linked tDokladOPF2FS row's source order is switched off, given state Storno and
        ' then passed to KlonujDoRoku together with its ZdrojRok, in that order.
        If TypeOf ldokladDobropisovanehoDokladu Is tDokladVE Then
            For Each oo As tDokladOPF2FS In CType(ldokladDobropisovanehoDokladu, tDokladVE).Objednavky
                Dim oOpf = oo.Objednavka

                If oOpf?.ZdrojDokladOpf Is Nothing Then Continue For
                oOpf.ZdrojDokladOpf.AplikacnaLogikaVypnuta = True
                oOpf.ZdrojDokladOpf.StavOBJ = tDokladOPF.eStavObjednavky.Storno
                oOpf.ZdrojDokladOpf.KlonujDoRoku(False, oOpf.ZdrojRok)
            Next
        End If
    End Sub

#End Region 'Metody - Bionabrezka

#End Region 'Metody - Fiskalizacne

    ''' <summary>
    ''' Naplní údaje do dobropisu. Do dobropisu sa naplnia oid protidokladu resp. dokladu, ktorý sa stornuje.
    ''' </summary>
    ''' <param name="lDoklad">Doklad v ktorom sa uskutoční prepis údajov.</param>
    ''' <param name="oTypDoklad">Typ dokladu pre identifikáciu záznamu v DB.</param>
    ''' <param name="oOidDoklad">Identifikační číslo dokladu vo forme GUID.</param>
    ''' <param name="oMinRok">Doklad bude príznakom povolenia pracovať s minulým rokom. Tento doklad je priamo naviazaný na doklad v minuloročných údajoch.</param>
    ''' <param name="lDokladMinRok">Identifikátor (premená) dokladu z minuloročných údajov. Podľa parametru <paramref name="oMinRok"/> sa vyberie dokument v minuloroč. údajoch pre prepis.</param>
    Public Sub PriradDokladNaStorno_SpravZDokladuDobropis(ByVal lDoklad As tDokladFS, ByVal oTypDoklad As Type, ByVal oOidDoklad As Guid, ByVal oMinRok As Boolean, ByVal lDokladMinRok As XPObjectObneDor, Optional kopirujHlavicku As Boolean = True, Optional kopirujPolozky As Boolean = True)
        ' The credit note's session must be a UnitOfWorkEcoSun; DirectCast throws otherwise.
        Dim lUow As UnitOfWorkEcoSun = DirectCast(lDoklad.Session, UnitOfWorkEcoSun)
        Dim lObjekt As tDokladFS
        ' With oMinRok the caller supplies the previous-year object directly; otherwise the
        ' original is loaded by type and Oid from the credit note's own unit of work, so the key
        ' must resolve there.
        If oMinRok Then
            lObjekt = DirectCast(lDokladMinRok, tDokladFS)
        Else
            lObjekt = DirectCast(lUow.GetObjectByKey(oTypDoklad, oOidDoklad), tDokladFS)
        End If
        ' Application logic on the original and each of its items is switched off before anything
        ' reads or changes them here.
        lObjekt.AplikacnaLogikaVypnuta = True

        For Each oPolozka As tPolFS In lObjekt.Polozky
            oPolozka.AplikacnaLogikaVypnuta = True
        Next

        Dim Uzivatel As tUzivatel = lUow.AplikaciaData.AktualnyUzivatelFromUnit(lUow)

        ' With kopirujHlavicku False the header fields of lDoklad are left as the caller set them;
        ' only the resets below apply.
        If kopirujHlavicku Then lDoklad.ImportPropertyFrom(lObjekt, False)

        If oMinRok Then
            ' The year is read from the previous-year object's own application data, not from the
            ' current one.
            lDoklad.RokPovoduDobropisu = lDokladMinRok.Uow.AplikaciaData.Rok
        End If

        ' Links to Saldo and Predpis copied from the original are dropped, and the new document is
        ' dated now and owned by the current user.
        lDoklad.Saldo = Nothing
        lDoklad.Predpis = Nothing
        lDoklad.Dobropis = True
        lDoklad.Zaz_hpr = ""
        lDoklad.Datum = Now
        lDoklad.Vytvoril = Uzivatel
        lDoklad.Zodpovedny = Uzivatel

        If TypeOf lDoklad Is tDokladVI Then
            DirectCast(lDoklad, tDokladVI).SetCislo(lDoklad.Typ, eNastav.Vsetky)
            ' A transfer credit note is detached from the copied counter document and marked as
            ' ZdrojPrevodu; without a counter document nothing changes.
            If DirectCast(lDoklad, tDokladVI).JePrevod() And DirectCast(lDoklad, tDokladVI).Protidoklad IsNot Nothing Then
                DirectCast(lDoklad, tDokladVI).Protidoklad = Nothing
                DirectCast(lDoklad, tDokladVI).ZdrojPrevodu = True
            End If
        ElseIf TypeOf lDoklad Is tDokladPI Then
            DirectCast(lDoklad, tDokladPI).SetCislo(lDoklad.Typ, eNastav.Vsetky)
            If DirectCast(lDoklad, tDokladPI).JePrevod() And DirectCast(lDoklad, tDokladPI).Protidoklad IsNot Nothing Then
                DirectCast(lDoklad, tDokladPI).Protidoklad = Nothing
                DirectCast(lDoklad, tDokladPI).ZdrojPrevodu = True
            End If
        ElseIf TypeOf lDoklad Is tDokladPEVE Then 'Case "tDokladPE", "tDokladVE"
            ' All three dates are set to now before SetCislo assigns the number.
            DirectCast(lDoklad, tDokladPEVE).DatumDanPln = Now
            DirectCast(lDoklad, tDokladPEVE).DatumV = Now
            DirectCast(lDoklad, tDokladPEVE).DatumSplatnosti = Now
            DirectCast(lDoklad, tDokladPEVE).SetCislo(lDoklad.Typ, eNastav.Vsetky)

            ' When the original is a collected invoice, every delivery note in its ZberneDl is
            ' released: its ZbernaFa link is cleared, its type returns to Doklad and its items are
            ' unlinked by UpravPolozkyZDL.
            If CType(lObjekt, tDokladPEVE).TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then
                If TypeOf lDoklad Is tDokladPE Then
                    Dim ZberneDoklady As New XPCollectionSun(CType(lObjekt, tDokladPE).ZberneDl)
                    For Each oDoklad As tDokladPE In ZberneDoklady
                        oDoklad.AplikacnaLogikaVypnuta = True
                        oDoklad.ZbernaFa = Nothing
                        oDoklad.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
                        UpravPolozkyZDL(oDoklad.Polozky)
                    Next
                Else
                    Dim ZberneDoklady As New XPCollectionSun(CType(lObjekt, tDokladVE).ZberneDl)
                    For Each oDoklad As tDokladVE In ZberneDoklady
                        oDoklad.AplikacnaLogikaVypnuta = True
                        oDoklad.ZbernaFa = Nothing
                        oDoklad.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
                        UpravPolozkyZDL(oDoklad.Polozky)
                    Next
                End If

            End If


            If lUow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz Then
                If TypeOf CType(lObjekt, tDokladPEVE) Is tDokladVE Then
                    ' VS becomes the first non-empty VS_OBJ among the original's linked orders;
                    ' when none has one, FirstOrDefault gives Nothing and the credit note's
                    ' CisloFa, as SetCislo left it, is used instead.
                    CType(lDoklad, tDokladPEVE).VS = If(CType(lObjekt, tDokladPEVE).Objednavky.Cast(Of tDokladOPF2FS)().Where(Function(o) o.Objednavka IsNot Nothing AndAlso Not String.IsNullOrEmpty(o.Objednavka.VS_OBJ)).Select(Function(o) o.Objednavka.VS_OBJ).FirstOrDefault, lDoklad.CisloFa)
                    CType(lDoklad, tDokladPEVE).CisloExternejOBJ = CType(lObjekt, tDokladPEVE).CisloExternejOBJ
                End If
            End If

        End If
        If kopirujPolozky Then
            If lObjekt.PolozkyBase.Count > 0 Then
                ' The Oids are collected from a lazy query, so each Contains call below enumerates
                ' the original's items again.
                Dim OidyLebInterntnychPoloziek = lObjekt.Polozky.Cast(Of tPolFS).Select(Function(x) x.Oid)

                ' Pairs of item Oid and wrapper-item Oid, kept so the wrapper links can be rebuilt
                ' between the copies once all items exist.
                Dim OidyPodOidObaluPrePremapovaniePodkladPoloziekObalnychPoloziek = lObjekt.Polozky.Cast(Of tPolFS).Where(Function(x) x.ObalPolozka IsNot Nothing).Select(Function(x) New With {.kartaPol = x.Oid, .obalPol = x.ObalPolozka.Oid})

                ' Each old item is stored with its new copy so the wrapper links can be looked up
                ' by old Oid later.
                Dim kopiaPolozkyStarePole As New List(Of (stara As tPolFS, nova As tPolFS))
                Dim nehnutelnaNova As tPolFS = Nothing
                For Each stara As tPolFS In lObjekt.Polozky
                    nehnutelnaNova = New tPolFS(lUow)
                    kopiaPolozkyStarePole.Add((stara, nehnutelnaNova))
                    nehnutelnaNova.AplikacnaLogikaVypnuta = True

                    ' Kópíruje sa podklad
                    nehnutelnaNova.DokladFS = lDoklad
                    ' The link back to the original's counterpart is cleared after the import, so
                    ' the copy carries no ProtiOid.
                    nehnutelnaNova.ImportPropertyFromPol(stara, True)

                    nehnutelnaNova.ProtiOid = System.Guid.Empty

                    ' Spracuje sa obal VCITANE
                    If stara.ObalPolozka IsNot Nothing Then

                        ' A wrapper item that is not one of the original's own items is copied as
                        ' a new, separate item; wrappers inside the document are relinked to their
                        ' copies after the loop.
                        If Not OidyLebInterntnychPoloziek.Contains(stara.ObalPolozka.Oid) Then
                            nehnutelnaNova.ObalPolozka = New tPolFS(lUow)
                            nehnutelnaNova.ObalPolozka.ImportPropertyFromPol(stara.ObalPolozka, True)

                            nehnutelnaNova.ObalPolozka.ProtiOid = System.Guid.Empty

                        End If


                    End If

                    'Premapovanie stavajucej polozky(zo vsetkymi jej novymi podpolozkami)  do novej polozky
                    nehnutelnaNova.DokladFS = lDoklad
                    lDoklad.Polozky.Add(nehnutelnaNova)

                    'Upraví cenu na + z - pre potreby tlače príjemky
                    If ((TypeOf lObjekt Is tDokladVE) Or (TypeOf lObjekt Is tDokladVI)) Then
                        nehnutelnaNova.Vydaj = nehnutelnaNova.Vydaj * -1
                        nehnutelnaNova.Vydaj_mj = nehnutelnaNova.Vydaj_mj * -1
                    ElseIf ((TypeOf lObjekt Is tDokladPE) Or (TypeOf lObjekt Is tDokladPI)) Then
                        nehnutelnaNova.Prijem = nehnutelnaNova.Prijem * -1
                        nehnutelnaNova.Prijem_mj = nehnutelnaNova.Prijem_mj * -1
                    End If

                    ' The number of the original is chosen by case. PI and VI credit notes take
                    ' Cislo. A type 202 VE original takes CisloFa under Jaldebex, otherwise
                    ' CisloKV if filled, otherwise a non-zero CisloFa. All other originals take
                    ' CisloKV if filled, else CisloFa.
                    If (TypeOf lDoklad Is tDokladPI) Or (TypeOf lDoklad Is tDokladVI) Then
                        nehnutelnaNova.CisloPovodnejFA = lObjekt.Cislo
                    ElseIf TypeOf lObjekt Is tDokladVE AndAlso CType(lObjekt, tDokladVE).JeDesiatka Then
                        Dim lvDoklad As tDokladVE = CType(lObjekt, tDokladVE)

                        If lUow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex Then
                            nehnutelnaNova.CisloPovodnejFA = lObjekt.CisloFa
                        Else
                            If TypeOf lObjekt Is tDokladPEVE AndAlso CType(lObjekt, tDokladPEVE).CisloKV.IsNotEmpty Then
                                nehnutelnaNova.CisloPovodnejFA = CType(lObjekt, tDokladPEVE).CisloKV
                            ElseIf Not lvDoklad.CisloFa = 0 Then
                                nehnutelnaNova.CisloPovodnejFA = lObjekt.CisloFa
                            Else
                                ' For a 202 original outside Jaldebex mode, with no CisloKV and an
                                ' invoice number of 0, no original number can be written, so the
                                ' credit note is refused.
                                Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Doklad nemá číslo FA - 202ky je možné stornovať len ak sú prenesené do SHOP")
                            End If
                        End If
                    Else
                        If TypeOf lObjekt Is tDokladPEVE AndAlso CType(lObjekt, tDokladPEVE).CisloKV.IsNotEmpty Then
                            nehnutelnaNova.CisloPovodnejFA = CType(lObjekt, tDokladPEVE).CisloKV
                        Else
                            nehnutelnaNova.CisloPovodnejFA = lObjekt.CisloFa
                        End If
                    End If

                    ' The PolozkaPFOid link is not carried over; application logic on the copy is
                    ' switched back on only after all fields are set.
                    nehnutelnaNova.PolozkaPFOid = Guid.Empty

                    nehnutelnaNova.AplikacnaLogikaVypnuta = False

                Next

                ' For each wrapped item, the copy of that item is pointed to the copy of its
                ' wrapper; First throws if either old Oid has no copy in the list.
                For Each oOdlToObal In OidyPodOidObaluPrePremapovaniePodkladPoloziekObalnychPoloziek
                    Dim lPolOdl = (From c1 In kopiaPolozkyStarePole Where c1.stara.Oid = oOdlToObal.kartaPol Select c1.nova).First
                    Dim lPolObal = (From c1 In kopiaPolozkyStarePole Where c1.stara.Oid = oOdlToObal.obalPol Select c1.nova).First
                    lPolOdl.ObalPolozka = lPolObal
                Next
            End If
        End If

        ' Totals are recalculated only after all copied items, with their signs flipped, are in
        ' place.
        lDoklad.Sumcen(True)

        ' The original's Oid is stored as text on the credit note.
        lDoklad.SetOidDobropisovanehoDokl(lObjekt.Oid.ToString)

        If TypeOf lDoklad Is tDokladPI Then
            ' With no Protidoklad on the original, the null-conditional chain passes Nothing for
            ' the Oid, number and description.
            CType(lDoklad, tDokladPI).SetOidDobropisovanehoProtiDokl(CType(lObjekt, tDokladPI).Protidoklad?.Oid.ToString, CType(lObjekt, tDokladPI).Protidoklad?.Cislo.ToString, CType(lObjekt, tDokladPI).Protidoklad?.Popis)
        ElseIf TypeOf lDoklad Is tDokladVI Then
            CType(lDoklad, tDokladVI).SetOidDobropisovanehoProtiDokl(CType(lObjekt, tDokladVI).Protidoklad?.Oid.ToString, CType(lObjekt, tDokladVI).Protidoklad?.Cislo.ToString, CType(lObjekt, tDokladVI).Protidoklad?.Popis)
        Else
            'Žiadne riešenie definované
        End If
    End Sub

    ''' <summary>
    ''' Each item's Oid is written into ProtiOid of the collected item it was linked to before that
    ''' link is cleared; clearing first would lose the reference.
    ''' </summary>
    Private Sub UpravPolozkyZDL(ByVal Polozky As XPCollectionSun)
        For Each Polozka As tPolFS In Polozky
            Polozka.AplikacnaLogikaVypnuta = True
            If Polozka.ZbernaPolozka IsNot Nothing Then
                Polozka.ZbernaPolozka.ProtiOid = Polozka.Oid
            End If
            Polozka.ZbernaPolozka = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Runs only under Liberty, for VE documents with DL set and outside a year-end closure; it is
    ''' called from OnSaved on every save that has application logic on.
    ''' </summary>
    Public Sub ExpedujObj()
        If Not oAplikaciaData.SpolocneAppData.Liberty Then Return
        If TypeOf Me Is tDokladVE AndAlso DL AndAlso Not RocnaUzavierkaBase.prebiehaUzavierka Then
            If Objednavky.Count > 0 Then
                For Each oo As tDokladOPF2FS In Objednavky
                    Dim oOpf = oo.Objednavka
                    If oOpf?.ZdrojDokladOpf Is Nothing Then Continue For

                    oOpf.ZdrojDokladOpf.StavOBJ = tDokladOPF.eStavObjednavky.Expedovana
                    oOpf.ZdrojDokladOpf.KlonujDoRoku(False, oOpf.ZdrojRok)
                Next
            End If
        End If
    End Sub

    Public Sub AktualizujCislaObj()
        If Not TypeOf Me Is tDokladVE Then Return
        If Objednavky.Count > 0 Then
            ' Under Syrevan an external order number that is already filled is kept. The And
            ' operator evaluates both sides.
            If CType(Me, tDokladVE).CisloExternejOBJ.IsNotEmpty And oAplikaciaData.SpolocneAppData.Syrevan Then
                Exit Sub
            Else
                Dim lobj As String = String.Empty
                For Each oo As tDokladOPF2FS In Objednavky
                    lobj &= $"{oo.Objednavka.VS_OBJ}, "
                Next

                lobj = lobj.Trim(" "c, ","c)
                Dim lMaxVelkostElementu As Integer = AplikaciaDataEcoSun.GetMaxPropertySize(Me.GetType, NameOf(tDokladVE.CisloExternejOBJ), True)
                CType(Me, tDokladVE).CisloExternejOBJ = Left(lobj, lMaxVelkostElementu)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The base save handling always runs; the follow-up work below is skipped when application
    ''' logic is off.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()

        If AplikacnaLogikaVypnuta Then Return

        ExpedujObj()
        Dim ZoznamKatOid As New List(Of Guid)
        ' The catalog Oids are copied into a new list before being passed to either recalculation.
        ZoznamKatOid.AddRange(Me.ZoznamKatalogOidNaPrepocet)
        ' The synchronous path is taken when the document itself or its unit of work asks for it.
        If SynchronnyPrepocetKariet OrElse Me.Uow.SynchronnyPrepocetKarietPoUlozeniDokladu Then
            PrepocitajKartySync(ZoznamKatOid)
        Else
            PrepocitajKarty(ZoznamKatOid)
        End If

        PrepocitajVyrobneCisla(Me.ZoznamKatalogOidNaPrepocetVyrobneCisla)
        Me.ZaradVyradMajetok()

        ' Pre-posting runs only when this save was not triggered from pre-posting, and the flag is
        ' cleared afterwards whatever PredkontaciaPoloziek left in it.
        If Not Me.OnSavedVyvolanyZPredkontacie Then
            PredkontaciaPoloziek()
            Me.OnSavedVyvolanyZPredkontacie = False
        End If
    End Sub

    Private Sub PrepocitajCasovuNarocnost()

        ' Sums Katalog.Tolerancia over the items, skipping only items that have no catalog and
        ' whose Popis contains "***".
        Dim Casovka As Decimal = 0
        For Each Polozka As tPol In Polozky
            If Polozka.Katalog Is Nothing AndAlso Polozka.Popis.Contains("***") Then Continue For

            Casovka += Polozka.Katalog.Tolerancia
        Next

        SetMemberValue("CasovaNarocnost", Casovka)
    End Sub

    Private Sub PrepocitajKartySync(ByVal ZoznamKatOid As List(Of Guid))
        ' An empty list ends here, so PrepoctyOasis is never created for it.
        If ZoznamKatOid.Count = 0 Then Return

        Dim lPrepocty As New PrepoctyOasis(Uow.AplikaciaDataEcoSun)
        lPrepocty.PrepocetStavovPriemCenyVsetky2b(False, True, ZoznamKatOid, False)

        If Me.Uow.SynchronnyPrepocetKarietPoUlozeniDokladu Then
            ' The recalculated Oids are added to the unit of work's set; UnionWith ignores Oids
            ' that are already there.
            Uow.KatalogyPrepoctenePoUlozeniDokladu.UnionWith(ZoznamKatOid)
        End If

    End Sub

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' The unique-number rules in this block run even while application logic is off, unlike
        ' everything after the check below.
        If propertyName = NameOf(tDokladFS.CisloFa) Then
            SetUniqueCisloFa()
        End If

        If propertyName = NameOf(tDokladFS.Cislo) Then
            SetUniqueCislo()
        End If

        If propertyName = NameOf(tDokladFS.Typ) Then
            SetUniqueCisloFa()
            SetUniqueCislo()
            ' The type test uses exact GetType comparisons, so subclasses of VE, PE, VI or PI are
            ' not pre-posted here.
            If (AplikaciaDataEcoSun.Licencie.AppPU AndAlso
                (Me.GetType() Is GetType(tDokladVE) Or Me.GetType() Is GetType(tDokladPE) Or
                Me.GetType() Is GetType(tDokladVI) Or Me.GetType() Is GetType(tDokladPI))) Then
                For Each Polozka As tPolFS In Polozky
                    PredKontaciaPolozky(Polozka, eKohoPredkontovat.FADL, False)
                Next
            End If
        End If
        If Me.AplikacnaLogikaVypnuta Then Exit Sub

        If propertyName = NameOf(tDokladFS.FA) Then
            ZmenaUctuaHSPodlaTypu()
        End If

        ' The delivery address is taken from the order's establishment only on a new record, and
        ' only when its postal address exists.
        If propertyName = NameOf(tDokladFS.Zakazka) AndAlso NovyZaznam Then
            If Zakazka?.Prevadzka?.PostovaAdresa IsNot Nothing Then
                AdresaDorucenia = Zakazka.Prevadzka.PostovaAdresa
            End If
        End If

        If propertyName = NameOf(tDokladFS.DL) Then
            ' Clearing DL also clears Vytvoril; setting it records the current user.
            If DL Then Vytvoril = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow) Else Vytvoril = Nothing
        End If

        If propertyName = NameOf(tDokladFS.FA) Then
            If FA Then VytvorilFA = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow) Else VytvorilFA = Nothing
        End If

        If propertyName = NameOf(tDokladFS.Priznak1) AndAlso oAplikaciaData.SpolocneAppData.Pelmevex Then
            ' Under Pelmevex the time is recorded only when Priznak1 becomes True; setting it
            ' False leaves the earlier time.
            If Priznak1 Then
                Me.SetMemberValue("Priznak1Zadany", Date.Now)
            End If
        End If



        ' Under Daldavan, parcel status 6 turns a document that is not yet invoiced into an
        ' invoice dated today and marks the advance for settlement.
        If propertyName = NameOf(tDokladFS.CalririoStavDoruceniaBalika) AndAlso
            oAplikaciaData.SpolocneAppData.Daldavan AndAlso CType(newValue, Integer) = 6 Then
            If Not FA Then
                FA = True
                DatumV = Today
                VysporiadajPreddavok = True
            End If
        End If

        If propertyName = NameOf(tDokladFS.eFakturaPovinnostOdoslat) Then
            ' An existing e-invoice send record is moved to NebudeSaOdosielat only when
            ' JePrijataPostarom is False for its Stav and the obligation is one of the two
            ' Neodoslat values.
            If Me.eFakturaOdoslanie IsNot Nothing AndAlso Not EfakturaOdoslaniePravidla.JePrijataPostarom(Me.eFakturaOdoslanie.Stav) Then
                If {eEfakturaPovinnostOdoslat.Neodoslat_OdoslaneInde, eEfakturaPovinnostOdoslat.Neodoslat_UrcenePouzivatelom}.Contains(eFakturaPovinnostOdoslat) Then Me.eFakturaOdoslanie.Stav = eFakturaStavDorucenia.NebudeSaOdosielat
            End If
        End If


    End Sub

#Region "Pravidla"

    Public Sub SetUniqueCislo()
        ' A zero number, allowed duplicates or a type 204 document gets the clear value; otherwise
        ' UniqueCislo holds the numeric value of Tpoh as text, for example "3" when Tpoh is 3.
        If ((Me.Cislo = 0) Or (Me.PovolDuplicituDL)) Then
            ClearUniqueCislo()
            Exit Sub
        End If
        If Me.JeUzavierka Then
            Me.ClearUniqueCislo()
            Exit Sub
        End If

        Me.UniqueCislo = CInt(Tpoh).ToString()
    End Sub

    Public Sub SetUniqueCisloFa()
        If ((Me.CisloFa = 0) Or (Me.PovolDuplicituFA)) Then
            ClearUniqueCisloFa()
            Exit Sub
        End If
        ' The double negation reduces to JeDesiatka OrElse JeUzavierka OrElse Je102, so types 202,
        ' 204 and 102 never keep a UniqueCisloFA.
        If Not (Not Me.JeDesiatka AndAlso Not Me.JeUzavierka) OrElse Me.Je102 Then
            Me.ClearUniqueCisloFa()
            Exit Sub
        End If

        Me.UniqueCisloFA = CInt(Tpoh).ToString()
    End Sub

    Public Sub ClearUniqueCislo()
        ' The clear value comes from VratClearUniqueHodnotu for the current application data.
        Me.UniqueCislo = DataSpolfunEcoSun.VratClearUniqueHodnotu(Me.AplikaciaDataEcoSun)
    End Sub

    Public Sub ClearUniqueCisloFa()
        Me.UniqueCisloFA = DataSpolfunEcoSun.VratClearUniqueHodnotu(Me.AplikaciaDataEcoSun)
    End Sub

#End Region 'Pravidla

    Public Overrides ReadOnly Property PolozkyObjectType As Type
        Get
            Return GetType(tPolFS)
        End Get
    End Property

    Public Overrides ReadOnly Property PolozkyBase As XPCollectionSun
        Get
            ' Base-class code reaches the items through this property; the credit-note builder
            ' checks PolozkyBase.Count before copying items.
            Return Polozky
        End Get
    End Property

    Public Overrides ReadOnly Property DphPolozkyBase As XPCollectionSun
        Get
            Return DphPolozky
        End Get
    End Property

    ''' <summary>
    ''' This flag is not persisted; it lives only in the backing field and is False again on a
    ''' freshly loaded object.
    ''' </summary>
    <NonPersistent>
    Public Property ManualneCislo As Boolean
        Get
            Return _manualneCislo
        End Get
        Set(value As Boolean)
            _manualneCislo = value
        End Set
    End Property

    <NonPersistent>
    Public Property ManualneCisloFa As Boolean
        Get
            Return _manualneCisloFa
        End Get
        Set(value As Boolean)
            _manualneCisloFa = value
        End Set
    End Property

    ''' <summary>
    ''' This property is backed by the field _vynulovanePolozky and is not persisted.
    ''' </summary>
    <NonPersistent>
    Public Property TextPolozkyPonizenyVydaj As String
        Get
            Return _vynulovanePolozky
        End Get
        Set(value As String)
            _vynulovanePolozky = value
        End Set
    End Property

    <NonPersistent>
    Public ReadOnly Property JeDesiatka As Boolean
        Get
            ' A missing Typ or TypPohybu, or any other code, falls through to the default False.
            If Me.Typ?.TypPohybu IsNot Nothing AndAlso Me.Typ.TypPohybu.Kod = 202 Then Return True
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property BolaDesiatka As Boolean
        Get
            ' Same test as JeDesiatka, applied to TypPred instead of Typ.
            If Me.TypPred?.TypPohybu IsNot Nothing AndAlso Me.TypPred.TypPohybu.Kod = 202 Then Return True
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property JeUzavierka As Boolean
        Get
            If Me.Typ?.TypPohybu IsNot Nothing AndAlso Me.Typ.TypPohybu.Kod = 204 Then Return True
        End Get
    End Property

    ReadOnly Property Je102 As Boolean
        Get
            If Me.Typ?.TypPohybu IsNot Nothing AndAlso Me.Typ.TypPohybu.Kod = 102 Then Return True
        End Get
    End Property

    <ShowInGrid(InGrid.None)>
    Public ReadOnly Property PenalizacnaFA As Boolean
        Get
            ' Without a Saldo the document never counts as a penalty invoice.
            If Me.Saldo IsNot Nothing Then
                Return Me.Saldo.PenalizacneSaldo
            End If
            Return False
        End Get
    End Property
#End Region 'Metody

End Class 'tDokladFS

' Loads, creates and caches the settings records an application instance uses: global, per-year,
' per-module, per-user, per-group and per-computer. Each property reads its record through the
' shared unit of work Uow on first access, inserts a record with defaults when none exists, and
' fills blank or out-of-range fields with default values. Most results are cached in private
' fields until ResetNastaveni clears them. ResetUow, Ulozit and ZahoditZmeny chain those steps to
' save, drop or reload everything. A small region keeps per-thread copies of settings objects and
' units of work in shared dictionaries keyed by managed thread id.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Partial Public Class NastaveniaEcoSunOld : Implements IDisposable

    ''' <summary>
    ''' Application context given to the constructor; used for the current user, paths, the shared
    ''' ROT period and to build new units of work.
    ''' </summary>
    Private oAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Unit of work shared by every cached settings object except GlobalRocna; ResetUow replaces
    ''' it, so objects read before a reset belong to the old unit.
    ''' </summary>
    Public Uow As UnitOfWorkEcoSun
    Public IsInicialized As Boolean = False
    ''' <summary>
    ''' Month and year GlobalPam works with; 0 (the Integer value of Nothing) means "take it from
    ''' ROT on the next read".
    ''' </summary>
    Public AktualnyMesiac As Integer
    Public AktualnyRok As Integer

    ''' <summary>
    ''' Shared across instances and keyed by ManagedThreadId; the thread helpers create these lazily
    ''' through ByRef parameters.
    ''' </summary>
    Private Shared ZoznamGlobalEcoSun As Dictionary(Of Integer, tNastaveniaEcoSunGlobal)
    Private Shared ZoznamGlobalOasis As Dictionary(Of Integer, tNastaveniaOasisGlobal)

    Private _global As tNastaveniaEcoSunGlobal
    Private _globalRocna As tNastaveniaEcoSunGlobalRocna

    ''' <summary>
    ''' Read once per cache lifetime; later reads return _global until ResetNastaveni clears it.
    ''' </summary>
    Public ReadOnly Property [Global]() As tNastaveniaEcoSunGlobal
        Get
            If _global Is Nothing Then
                ' Only the first record of the collection is used, so with several records in the
                ' table the extra ones are ignored.
                Dim _pomGlobal As New XPCollectionSun(Of tNastaveniaEcoSunGlobal)(Uow)
                Dim ZmenaNastaveni As Boolean = False
                ' Looked up before the branch because both the new-record defaults and the later
                ' repair of VtzUzivatelPreNotifikacie use it; it can be Nothing when no such user
                ' exists.
                Dim AdminUzivatel = Uow.FindObject(Of ObneDor.Fw.Data.tUzivatel)(CriteriaOperator.Parse("Id=?", "900"))
                ' With no stored record a new one is built with the defaults below and flagged for
                ' commit.
                If _pomGlobal.Count = 0 Then
                    _global = New tNastaveniaEcoSunGlobal(Uow)
                    _global.NovyVzhladOrganizacieFormular = True
                    _global.NovyVzhladOrganizacieZoznam = True
                    _global.NovyVzhladOsoby = True
                    _global.NovyVzhladPripadyFormulare = True
                    _global.NovyVzhladPripadyZoznam = True
                    _global.TypVzhladuVTZ = enumTypVzhladuVTZ.verzia3
                    _global.NovyVzhladPrace = True
                    _global.NovyVzhladUlohyFormular = True
                    _global.NepouzivatIDOrganizacie = True

                    _global.WebMailyZobrazitPredOdoslanim = True
                    _global.WebMailySposob = 1
                    _global.VtzUzivatelPreNotifikacie = AdminUzivatel
                    ZmenaNastaveni = True
                Else
                    _global = _pomGlobal(0)
                End If
                ' Repair of an existing or new record: any interval below 5 becomes 30, e.g. 3
                ' turns into 30 while 5 is kept as is.
                If _global.SchvalovanieIntervalAutomat < 5 Then
                    _global.SchvalovanieIntervalAutomat = 30
                    ZmenaNastaveni = True
                End If
                If _global.DomacaMena Is Nothing Then
                    _global.DomacaMena = DatoveFunkcieEcosun.DajEUR(Uow)
                    ZmenaNastaveni = True
                End If
                If _global.VfpImportDavkaPocet = 0 Then
                    _global.VfpImportDavkaPocet = 200
                    ZmenaNastaveni = True
                End If
                ' Unlike the other repairs this does not set ZmenaNastaveni, so the filled user is
                ' committed only when another change here triggers the save.
                If _global.VtzUzivatelPreNotifikacie Is Nothing Then
                    _global.VtzUzivatelPreNotifikacie = AdminUzivatel
                End If
                ' One commit covers the new record and every repair made above.
                If ZmenaNastaveni Then
                    _global.SaveAndCommit()
                End If
                ' Runs only when _global is loaded, and copies UpozornovatDni into the shared
                ' AplikaciaData value, so a later change to the record reaches it only after a
                ' cache reset.
                oAplikaciaData.SpolocneAppData.DajPristupovePrava()
                AplikaciaData.CisloUpozornovatDni = _global.UpozornovatDni
            End If
            Return _global
        End Get
    End Property
    ''' <summary>
    ''' Default indexed property: the caller's year context picks the record, and each reload gets
    ''' its own UnitOfWorkEcoSun built from ADE instead of Uow.
    ''' </summary>
    Default Public ReadOnly Property GlobalRocna(ADE As AplikaciaDataEcosun) As tNastaveniaEcoSunGlobalRocna
        Get
            ' Reloads when nothing is cached or the cached record's unit was built for another
            ' year, e.g. cached year 1 and ADE.Rok 2 gives a new unit and a fresh lookup.
            If _globalRocna Is Nothing OrElse (Not _globalRocna Is Nothing AndAlso _globalRocna.Uow.AplikaciaDataEcoSun.Rok <> ADE.Rok) Then
                Dim Uownov = New UnitOfWorkEcoSun(ADE)
                Dim tRNast = New XPCollectionSun(Of tNastaveniaEcoSunGlobalRocna)(Uownov)
                Dim ZmenaNastaveni As Boolean = False
                ' A missing yearly record is created with both coefficients at 0 and committed at
                ' once.
                If tRNast.Count = 0 Then
                    _globalRocna = New tNastaveniaEcoSunGlobalRocna(Uownov)
                    _globalRocna.KoeficientPriebezny = 0
                    _globalRocna.KoeficientKoncorocny = 0
                    ZmenaNastaveni = True
                Else
                    _globalRocna = tRNast(0)
                End If
                If ZmenaNastaveni Then
                    _globalRocna.SaveAndCommit()
                End If

            End If
            Return _globalRocna
        End Get
    End Property
    ''' <summary>
    ''' Returns the own organization as an object of the given unit, fetched by the Oid stored in
    ''' the global settings, so the caller never mixes objects from Uow into its own unit.
    ''' </summary>
    Public ReadOnly Property VlastnaOrganizaciaFromUnit(Unit As UnitOfWorkSun) As tOrganizacia
        Get
            If [Global].VlastnaOrganizacia Is Nothing Then
                Return Nothing
            End If
            ' While the unit is loading objects no lookup is made and Nothing is returned.
            If Unit.IsObjectsLoading Then
                Return Nothing
            Else
                Return Unit.GetObjectByKey(GetType(tOrganizacia), [Global].VlastnaOrganizacia.Oid)
            End If

        End Get
    End Property
    Private lPamGlobal As tNastaveniaPamGlobal = Nothing
    Private cloneHelper As CopyXPOHelper
    ''' <summary>
    ''' Returns the payroll settings row for AktualnyMesiac/AktualnyRok, copying the newest earlier
    ''' row when that month has none.
    ''' </summary>
    Public ReadOnly Property GlobalPam() As tNastaveniaPamGlobal
        Get
            ' AktualnyMesiac/AktualnyRok of 0 are filled from ROT here and then kept, so later
            ' reads use the same period until they are set again.
            If AktualnyMesiac = Nothing Then
                AktualnyMesiac = Uow.AplikaciaData.ROT.Obdobie
            End If
            If AktualnyRok = Nothing Then
                AktualnyRok = CInt(Uow.AplikaciaData.ROT.AppRok.Rok)
            End If
            ' A cached row for the same period is reused unless all three amounts are 0; such an
            ' empty row is deleted and committed, and the lookup below runs again.
            If Not lPamGlobal Is Nothing Then
                If (lPamGlobal.Mesiac = AktualnyMesiac) AndAlso (lPamGlobal.Rok = AktualnyRok) Then
                    If lPamGlobal.OdpocitatelneMinimum = 0 AndAlso
                     lPamGlobal.MinimalnaMzda = 0 AndAlso lPamGlobal.MinHodinovaTarifa = 0 Then
                        Uow.Delete(lPamGlobal)
                        Uow.CommitChanges()
                    Else
                        Return lPamGlobal
                    End If

                End If

            End If
            ' Sorting by Rok then Mesiac, both descending, puts the newest row with Rok up to
            ' AktualnyRok first.
            Dim sort = New SortingCollection()
            sort.Add(New SortProperty("Rok", DB.SortingDirection.Descending))
            sort.Add(New SortProperty("Mesiac", DB.SortingDirection.Descending))
            Dim TNast As New XPCollectionSun(Uow, GetType(tNastaveniaPamGlobal), CriteriaOperator.Parse(String.Format("{0}<=?", "Rok"), AktualnyRok))
            TNast.Sorting = sort
            ' With no rows at all a blank row for the current period is created and committed.
            If TNast.Count = 0 Then
                lPamGlobal = New tNastaveniaPamGlobal(Uow) With {.Mesiac = AktualnyMesiac, .Rok = AktualnyRok}
                lPamGlobal.SaveAndCommit()
            Else
                lPamGlobal = TNast(0)
                ' When the newest row is for another period it is copied inside Uow and the copy
                ' gets the current period, e.g. rows for months 2 and 5 of the current year with
                ' month 3 current: the month-5 row sorts first, differs, and is copied as month 3.
                If (lPamGlobal.Mesiac <> AktualnyMesiac) OrElse Not (lPamGlobal.Rok = AktualnyRok) Then
                    cloneHelper = New CopyXPOHelper(Uow, Uow)
                    lPamGlobal = cloneHelper.Copy(TNast(0))
                    lPamGlobal.Mesiac = AktualnyMesiac
                    lPamGlobal.Rok = AktualnyRok
                    lPamGlobal.SaveAndCommit()
                End If
                ' The row is read again by exact period; if none matches, the newest row from the
                ' sorted query is returned.
                lPamGlobal = Uow.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), AktualnyMesiac, AktualnyRok))
                If lPamGlobal Is Nothing Then
                    lPamGlobal = TNast(0)
                End If
            End If
            Return lPamGlobal
        End Get
    End Property

    Private lMelvavelGlobal As tNastaveniaMelvavelGlobal = Nothing

    Public ReadOnly Property GlobalMelvavel() As tNastaveniaMelvavelGlobal
        Get
            ' Not cached: each access queries again and replaces lMelvavelGlobal. A new record gets the
            ' prefix DK and is committed at once.
            Dim TNast As New XPCollectionSun(Of tNastaveniaMelvavelGlobal)(Uow)
            If TNast.Count = 0 Then
                lMelvavelGlobal = New tNastaveniaMelvavelGlobal(Uow)
                lMelvavelGlobal.PrefixEvidCisla = "DK"
                lMelvavelGlobal.SaveAndCommit()
            Else
                lMelvavelGlobal = TNast(0)
            End If
            Return lMelvavelGlobal
        End Get
    End Property
    Private lPuGlobal As tNastaveniaPuGlobal = Nothing

    ''' <summary>
    ''' Cached after the first read; a new record gets accounts looked up by number and document
    ''' kinds by code, and any that are missing stay Nothing.
    ''' </summary>
    Public ReadOnly Property GlobalPu() As tNastaveniaPuGlobal
        Get
            If lPuGlobal Is Nothing Then
                Dim TNast As New XPCollectionSun(Of tNastaveniaPuGlobal)(Uow)
                If TNast.Count = 0 Then
                    lPuGlobal = New tNastaveniaPuGlobal(Uow)
                    lPuGlobal.UcetHV = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "710"))
                    lPuGlobal.UcetPriebeznejZavierky = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "431"))
                    lPuGlobal.UcetSuvahovyZaciatocny = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "701"))
                    lPuGlobal.UcetSuvahovyKonecny = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "702"))

                    ' The approval account uses the same account number as UcetPriebeznejZavierky.
                    lPuGlobal.UcetSchvalovanieHV = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "431"))
                    lPuGlobal.DruhDokladuUzatvDavka = Uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh=?", "KS"))
                    lPuGlobal.DruhDokladuOtvDavka = Uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh=?", "PS"))
                    lPuGlobal.GenDavNaUzivatela = True
                    lPuGlobal.Odstranit0zVS = True
                    lPuGlobal.SaveAndCommit()
                Else
                    lPuGlobal = TNast(0)
                End If
            End If
            Return lPuGlobal
        End Get
    End Property

    Private lJuGlobal As tNastaveniaJuGlobal = Nothing

    ''' <summary>
    ''' A new record here is created in Uow but not committed; it is saved only when Uow is
    ''' committed elsewhere.
    ''' </summary>
    Public ReadOnly Property GlobalJu() As tNastaveniaJuGlobal
        Get
            If lJuGlobal Is Nothing Then
                Dim TNast As New XPCollectionSun(Of tNastaveniaJuGlobal)(Uow)
                If TNast.Count = 0 Then
                    lJuGlobal = New tNastaveniaJuGlobal(Uow)
                Else
                    lJuGlobal = TNast(0)
                End If
            End If
            Return lJuGlobal
        End Get
    End Property

    Private lShopGlobal As tNastaveniaShopGlobal = Nothing
    Private lOasisGlobal As tNastaveniaOasisGlobal = Nothing

    ''' <summary>
    ''' Not cached: each read queries again and replaces lShopGlobal.
    ''' </summary>
    Public ReadOnly Property GlobalShop() As tNastaveniaShopGlobal
        Get
            Dim TNast As New XPCollectionSun(Of tNastaveniaShopGlobal)(Uow)
            If TNast.Count = 0 Then
                lShopGlobal = New tNastaveniaShopGlobal(Uow)
                lShopGlobal.ZaokruhlenieCena = eZaokruhlenie.Zaokr
                lShopGlobal.ZaokruhlenieMnozstvo = eZaokruhlenie.Zaokr
                lShopGlobal.SaveAndCommit()
            Else
                lShopGlobal = TNast(0)
            End If
            ' Nezaokruhlovat in either rounding field is turned into Zaokr on each read; the
            ' change stays in Uow and is not committed here.
            If lShopGlobal.ZaokruhlenieCena = eZaokruhlenie.Nezaokruhlovat Then
                lShopGlobal.ZaokruhlenieCena = eZaokruhlenie.Zaokr
            End If
            If lShopGlobal.ZaokruhlenieMnozstvo = eZaokruhlenie.Nezaokruhlovat Then
                lShopGlobal.ZaokruhlenieMnozstvo = eZaokruhlenie.Zaokr
            End If
            Return lShopGlobal
        End Get
    End Property

    ''' <summary>
    ''' Cached after the first read; NastavGlobalFormat runs on each such load, for both new and
    ''' existing records.
    ''' </summary>
    Public ReadOnly Property GlobalOasis() As tNastaveniaOasisGlobal
        Get
            If lOasisGlobal Is Nothing Then
                Dim TNast As New XPCollectionSun(Of tNastaveniaOasisGlobal)(Uow)
                ' A new record gets a full set of price, VAT, Intrastat and credit defaults and is
                ' committed once at the end.
                If TNast.Count = 0 Then
                    lOasisGlobal = New tNastaveniaOasisGlobal(Uow)
                    lOasisGlobal.MetodaOcenovania = eMetodaOcenovania.Vážený_priemer
                    lOasisGlobal.CharakterCeny1 = eCharakterCeny.Veľkoobchodná
                    lOasisGlobal.CharakterCeny2 = eCharakterCeny.Veľkoobchodná
                    lOasisGlobal.CharakterCeny3 = eCharakterCeny.Maloobchodná
                    lOasisGlobal.CharakterCeny4 = eCharakterCeny.Nepoužívať
                    lOasisGlobal.CharakterCeny5 = eCharakterCeny.Nepoužívať
                    lOasisGlobal.CharakterCeny6 = eCharakterCeny.Nepoužívať
                    lOasisGlobal.CharakterCeny7 = eCharakterCeny.Nepoužívať
                    lOasisGlobal.CharakterCeny8 = eCharakterCeny.Nepoužívať
                    lOasisGlobal.ZaokruhleniePredajnychCien = eZaokruhlenie.Zaokr
                    lOasisGlobal.ZaokruhleniePredajnychCienCM = eZaokruhlenie.Zaokr
                    lOasisGlobal.ZaokruhlenieNakupnychCien = eZaokruhlenie.Zaokr
                    lOasisGlobal.ZaokruhlenieNakupnychCienCM = eZaokruhlenie.Zaokr
                    lOasisGlobal.PrirazkaCeny1 = eCenoveHladiny.Nákupná_cena
                    lOasisGlobal.PrirazkaCeny2 = eCenoveHladiny.Nákupná_cena
                    lOasisGlobal.PrirazkaCeny3 = eCenoveHladiny.Nákupná_cena
                    lOasisGlobal.PrirazkaCeny1 = eCenoveHladiny.Nákupná_cena_s_ON
                    lOasisGlobal.PrirazkaCeny2 = eCenoveHladiny.Nákupná_cena_s_ON
                    lOasisGlobal.PrirazkaCeny3 = eCenoveHladiny.Nákupná_cena_s_ON
                    lOasisGlobal.PrirazkaCeny4 = eCenoveHladiny.Žiadna_cena
                    lOasisGlobal.PrirazkaCeny5 = eCenoveHladiny.Žiadna_cena
                    lOasisGlobal.PrirazkaCeny6 = eCenoveHladiny.Žiadna_cena
                    lOasisGlobal.PrirazkaCeny7 = eCenoveHladiny.Žiadna_cena
                    lOasisGlobal.PrirazkaCeny8 = eCenoveHladiny.Žiadna_cena

                    lOasisGlobal.VydavatZaCenu = eAkaCenaTyp.Cena_1
                    lOasisGlobal.Splatnost = 14
                    lOasisGlobal.AktualizovatPrirazku = True
                    lOasisGlobal.ZapnutZvyrazneniePrijmuNaSklad = True
                    lOasisGlobal.GenDavZakazkyVsade = True
                    lOasisGlobal.TrieditPolozkyVzdyPodlaPoradia = True
                    ' Document kind and accounts are looked up by code; missing ones stay Nothing.
                    lOasisGlobal.DruhDokladuKR = Uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh=?", "KR"))
                    lOasisGlobal.UcetKrZisk = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "663"))
                    lOasisGlobal.UcetKrStrata = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "563"))
                    lOasisGlobal.Reklamacia = 24
                    lOasisGlobal.HranicaKomodity = 0.01D
                    lOasisGlobal.PlnenieDphKomodityVstup = DatoveFunkcieEcosun.DajPlnenie(Uow, "PTK02")
                    lOasisGlobal.PlnenieDphKomodityVystup = DatoveFunkcieEcosun.DajPlnenie(Uow, "N03")
                    lOasisGlobal.Paragraf68d = False
                    lOasisGlobal.PovolitZaporNaSklade = True
                    lOasisGlobal.PovolitVydatNadDispStav = True
                    lOasisGlobal.NeotacatAdresy = True
                    lOasisGlobal.IntrastatPrahTransakcie = 200
                    lOasisGlobal.IntrastatKodPrahuTransakcie = "99500000"
                    lOasisGlobal.IntrastatPrahTransakciePE = 200
                    lOasisGlobal.IntrastatKodPrahuTransakciePE = "99500000"
                    lOasisGlobal.KreditObmedzenieFA = eKreditObmedzenie.UpozorniPriVystaveni
                    lOasisGlobal.KreditObmedzenieOBJ = eKreditObmedzenie.UpozorniPriVystaveni
                    lOasisGlobal.PrekrocenyKredit = 1
                    lOasisGlobal.DesatinneMiestaPriMnozstve = 2
                    lOasisGlobal.KorekciaPriCM = True

                    lOasisGlobal.SaveAndCommit()
                Else
                    ' Repairs for an existing record; predsave tracks whether any of them needs a
                    ' commit.
                    Dim predsave As Boolean = False
                    lOasisGlobal = TNast(0)
                    If lOasisGlobal.Splatnost = 0 Then
                        lOasisGlobal.Splatnost = 14
                        predsave = True
                    End If
                    ' Podľa_vyd_miesta is replaced by Cena_1, so a stored record never keeps that
                    ' choice after this read.
                    If lOasisGlobal.VydavatZaCenu = eAkaCenaTyp.Podľa_vyd_miesta Then
                        lOasisGlobal.VydavatZaCenu = eAkaCenaTyp.Cena_1
                        predsave = True
                    End If
                    If lOasisGlobal.Reklamacia = 0 Then
                        lOasisGlobal.Reklamacia = 24
                        predsave = True
                    End If
                    If lOasisGlobal.DesatinneMiestaPriMnozstve = 0 Then
                        lOasisGlobal.DesatinneMiestaPriMnozstve = 2
                        predsave = True
                    End If
                    If lOasisGlobal.HranicaKomodity = 0 Then
                        lOasisGlobal.HranicaKomodity = 0.01D
                        predsave = True
                    End If
                    ' The two VAT fills do not set predsave, so they are committed only when
                    ' another repair also runs.
                    If lOasisGlobal.PlnenieDphKomodityVstup Is Nothing Then
                        lOasisGlobal.PlnenieDphKomodityVstup = DatoveFunkcieEcosun.DajPlnenie(Uow, "PTK02")
                    End If
                    If lOasisGlobal.PlnenieDphKomodityVystup Is Nothing Then
                        lOasisGlobal.PlnenieDphKomodityVystup = DatoveFunkcieEcosun.DajPlnenie(Uow, "N03")
                    End If
                    If String.IsNullOrEmpty(lOasisGlobal.VariantyCisloOddelovac) Then
                        lOasisGlobal.VariantyCisloOddelovac = "-"
                        predsave = True
                    End If
                    If lOasisGlobal.DpdProdukt = eDpdProduct.Nič Then
                        lOasisGlobal.DpdProdukt = eDpdProduct.DPD_Home
                        predsave = True
                    End If
                    ' FIFO is switched to Vážený_priemer and committed, so a stored FIFO choice
                    ' does not survive a load.
                    If lOasisGlobal.MetodaOcenovania = eMetodaOcenovania.FIFO Then
                        lOasisGlobal.MetodaOcenovania = eMetodaOcenovania.Vážený_priemer
                        predsave = True
                    End If

                    If predsave Then
                        lOasisGlobal.SaveAndCommit()
                    End If
                End If
                lOasisGlobal.NastavGlobalFormat()
            End If
            Return lOasisGlobal
        End Get
    End Property

    ''' <summary>
    ''' Set only during NulujUzivatela so the user getters load settings for that user instead of
    ''' the current one.
    ''' </summary>
    Private PomocnyUzivatel As tUzivatelBase
    ''' <summary>
    ''' Loads the user, Oasis and shop settings of the given user and reloads them from the
    ''' database; PomocnyUzivatel must be set before the getters run and is cleared afterwards so
    ''' later loads return to the current user. The caches keep the given user's records until
    ''' cleared again.
    ''' </summary>
    Public Sub NulujUzivatela(lauziv As tUzivatelBase)
        _uzivatel = Nothing
        _UzivatelShop = Nothing
        _UzivatelOasis = Nothing
        PomocnyUzivatel = lauziv
        Uzivatel.Reload()
        UzivatelOasis.Reload()
        UzivatelShop.Reload()
        PomocnyUzivatel = Nothing
    End Sub
    Private _uzivatel As tNastaveniaEcoSunUzivatel
    Public ReadOnly Property Uzivatel As tNastaveniaEcoSunUzivatel
        Get
            ' Cached per instance; the user comes from PomocnyUzivatel or else from the current
            ' user or group.
            If _uzivatel Is Nothing Then
                Dim curUzivatel As tUzivatelBase
                If Not PomocnyUzivatel Is Nothing Then
                    curUzivatel = PomocnyUzivatel
                Else
                    curUzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Nothing)
                End If
                ' Settings are matched by the user's Oid; a new record is bound to the user object
                ' fetched from Uow, not to the passed one.
                Dim UzivN = New XPCollectionSun(Of tNastaveniaEcoSunUzivatel)(Uow, CriteriaOperator.Parse("Uzivatel.Oid=?", curUzivatel.Oid))
                If UzivN.Count = 0 Then
                    ' A new user record is not committed here; Ulozit or another commit of Uow
                    ' saves it.
                    _uzivatel = New tNastaveniaEcoSunUzivatel(Uow)
                    _uzivatel.Uzivatel = Uow.GetObjectByKey(Of tUzivatelBase)(curUzivatel.Oid)
                    _uzivatel.MailyZobrazitPredOdoslanim = True
                    _uzivatel.SpolocneMailNastavenie = True
                Else
                    _uzivatel = UzivN(0)
                End If
                curUzivatel = Nothing
            End If

            Return _uzivatel
        End Get
    End Property
    Private _UzivatelShop As tNastaveniaShopUzivatel
    Public ReadOnly Property UzivatelShop As tNastaveniaShopUzivatel
        Get
            ' Same user choice as Uzivatel; a new record also gets warehouse "00" and the two
            ' search modes, and is not committed here.
            If _UzivatelShop Is Nothing Then
                Dim curUzivatel As tUzivatelBase
                If Not PomocnyUzivatel Is Nothing Then
                    curUzivatel = PomocnyUzivatel
                Else
                    curUzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Nothing)
                End If

                Dim UzivN = New XPCollectionSun(Of tNastaveniaShopUzivatel)(Uow, CriteriaOperator.Parse("[Uzivatel] = ? ", curUzivatel.Oid))
                If UzivN.Count = 0 Then
                    _UzivatelShop = New tNastaveniaShopUzivatel(Uow)
                    If Not curUzivatel Is Nothing Then
                        _UzivatelShop.Uzivatel = Uow.GetObjectByKey(Of tUzivatelBase)(curUzivatel.Oid)
                    Else
                        _UzivatelShop.Uzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, DirectCast(Uow, UnitOfWorkSun))
                    End If
                    _UzivatelShop.Sklad = Uow.FindObject(GetType(tSklad), CriteriaOperator.Parse("Cislo = ? ", "00"))

                    _UzivatelShop.AkoHladat = tNastaveniaShopUzivatel.eAkoHladat.Ean
                    _UzivatelShop.AkoHladatCtrl = tNastaveniaShopUzivatel.eAkoHladat.Nazov
                Else
                    _UzivatelShop = UzivN(0)
                End If
            End If
            ' Runs on every read, so an emptied Hladanie is refilled with the default layout
            ' string each time.
            If String.IsNullOrEmpty(_UzivatelShop.Hladanie) Then _UzivatelShop.Hladanie = "0-1;1-1;2-1;3-1;4-1;5-0"
            Return _UzivatelShop
        End Get
    End Property
    Private _UzivatelOasis As tNastaveniaOasisUzivatel
    Public ReadOnly Property UzivatelOasis As tNastaveniaOasisUzivatel
        Get
            ' Same user choice as Uzivatel; a new record is not committed here.
            If _UzivatelOasis Is Nothing Then
                Dim curUzivatel As tUzivatelBase
                If Not PomocnyUzivatel Is Nothing Then
                    curUzivatel = PomocnyUzivatel
                Else
                    curUzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Nothing)
                End If
                Dim UzivN = New XPCollectionSun(Of tNastaveniaOasisUzivatel)(Uow, CriteriaOperator.Parse("[Uzivatel] = ? ", curUzivatel.Oid))
                If UzivN.Count = 0 Then
                    _UzivatelOasis = New tNastaveniaOasisUzivatel(Uow)
                    If Not curUzivatel Is Nothing Then
                        _UzivatelOasis.Uzivatel = Uow.GetObjectByKey(Of tUzivatelBase)(curUzivatel.Oid)
                    Else
                        _UzivatelOasis.Uzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, DirectCast(Uow, UnitOfWorkSun))
                    End If
                    _UzivatelOasis.NezobrazovatUctovnyFormular = True
                Else
                    _UzivatelOasis = UzivN(0)
                End If
            End If
            ' Checked on every read: zero or negative values, e.g. -1, become 7.
            If _UzivatelOasis.PredajNaKartachDniDozadu <= 0 Then
                _UzivatelOasis.PredajNaKartachDniDozadu = 7
            End If
            If String.IsNullOrEmpty(_UzivatelOasis.HladanieOdbyt) Then _UzivatelOasis.HladanieOdbyt = "0-1;1-1;2-1;3-1;4-0"
            If String.IsNullOrEmpty(_UzivatelOasis.HladanieNakup) Then _UzivatelOasis.HladanieNakup = "0-1;1-1;2-1;3-1"
            Return _UzivatelOasis
        End Get
    End Property
    ''' <summary>
    ''' Fiscal device and terminal settings for this computer, keyed by the value of
    ''' Systemove.VratPocitacID.
    ''' </summary>
    Private _PocitacShop As tNastaveniaShopPocitac
    Public ReadOnly Property PocitacShop As tNastaveniaShopPocitac
        Get
            If _PocitacShop Is Nothing Then
                Dim curPocitac As String = Systemove.VratPocitacID()
                Dim PocN = New XPCollectionSun(Of tNastaveniaShopPocitac)(Uow, CriteriaOperator.Parse("PocitacID = ? ", curPocitac))
                If PocN.Count = 0 Then
                    _PocitacShop = New tNastaveniaShopPocitac(Uow)
                    _PocitacShop.PocitacID = curPocitac
                    ' Paths are cut to 100 characters with Left; the check further down then
                    ' treats a length of 100 or more as too long.
                    _PocitacShop.EFoxCesta = Left(System.IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\EFox"), 100)
                    _PocitacShop.EFoxTyp = FiscalEcoSun.eTypEFox.FiServ
                    _PocitacShop.EFoxPrinterType = FiscalEcoSun.eTypEFoxTlaciaren.Termo
                    _PocitacShop.EFoxTcpPortCOM = 3
                    _PocitacShop.EFoxTcpServer = "localhost"
                    _PocitacShop.EFoxTcpPort = 2055
                    _PocitacShop.EFoxZdielanie = False

                    _PocitacShop.EFoxUsbPortCOM = 3
                    _PocitacShop.EFoxComPortCOM = 3
                    _PocitacShop.EFoxComPortRychlost = 19200
                    _PocitacShop.EFoxLanServer = "efox_BOCO011050"
                    _PocitacShop.EFoxLanPort = 49999

                    _PocitacShop.PegasCesta = Left(System.IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\Pegas"), 100)
                    _PocitacShop.PegasPortCOM = 4
                    _PocitacShop.PegasRychlost = 57600
                    _PocitacShop.PegasZdielanie = False

                    _PocitacShop.TaxISTyp = FiscalEcoSun.eTypTaxIS.USB
                    _PocitacShop.TaxISCesta = Left(System.IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\TaxIS"), 100)
                    _PocitacShop.TaxISTimeOut = 2000
                    _PocitacShop.TaxISRestServer = "localhost"
                    _PocitacShop.TaxISRestPort = 8080

                    _PocitacShop.EFoxEKasaTyp = FiscalEcoSun.eTypEFoxEKasa.USB
                    _PocitacShop.EFoxEKasaCesta = Left(System.IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\EFoxEK"), 100)
                    _PocitacShop.EFoxEKasaPortCOM = 3
                    _PocitacShop.EFoxEKasaPortRychlost = 115200
                    _PocitacShop.EFoxEKasaLanServer = "efox_BOCO011050"
                    _PocitacShop.EFoxEKasaLanPort = 49999

                    _PocitacShop.TerminalAxaLanServer = "127.0.0.1"
                    _PocitacShop.TerminalAxaLanPort = 15000
                    _PocitacShop.TerminalAxaAplikaciaID = "TIL001"
                    _PocitacShop.TerminalAxaPosID = "POS001"
                    _PocitacShop.TerminalAxaTlacObchodnik = True
                    _PocitacShop.TerminalAxaTlacZakaznik = True

                    ' Only a new record is committed; the repairs below change the object in Uow
                    ' without committing.
                    _PocitacShop.SaveAndCommit()
                Else
                    _PocitacShop = PocN(0)
                End If
                If String.IsNullOrEmpty(_PocitacShop.EFoxCesta) Then _PocitacShop.EFoxCesta = System.IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\EFox")
                ' A path of 100 or more characters is replaced by a fixed path, e.g. a
                ' 120-character combined path is cut to 100 by Left and then swapped for the fixed
                ' path here.
                If _PocitacShop.EFoxCesta.Length >= 100 Then _PocitacShop.EFoxCesta = "C:\Fiscal\EFox"
                If _PocitacShop.EFoxTcpPortCOM = 0 Then _PocitacShop.EFoxTcpPortCOM = 3
                If String.IsNullOrEmpty(_PocitacShop.EFoxTcpServer) Then _PocitacShop.EFoxTcpServer = "localhost"
                If _PocitacShop.EFoxTcpPort = 0 Then _PocitacShop.EFoxTcpPort = 2055

                If _PocitacShop.EFoxUsbPortCOM = 0 Then _PocitacShop.EFoxUsbPortCOM = 3
                If _PocitacShop.EFoxComPortCOM = 0 Then _PocitacShop.EFoxComPortCOM = 3
                If _PocitacShop.EFoxComPortRychlost = 0 Then _PocitacShop.EFoxComPortRychlost = 19200
                If String.IsNullOrEmpty(_PocitacShop.EFoxLanServer) Then _PocitacShop.EFoxLanServer = "efox_BOCO011050"
                If _PocitacShop.EFoxLanPort = 0 Then _PocitacShop.EFoxLanPort = 49999

                If String.IsNullOrEmpty(_PocitacShop.PegasCesta) Then _PocitacShop.PegasCesta = System.IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\Pegas")
                If _PocitacShop.PegasCesta.Length >= 100 Then _PocitacShop.PegasCesta = "C:\Fiscal\Pegas"
                If _PocitacShop.PegasPortCOM = 0 Then _PocitacShop.PegasPortCOM = 4
                If _PocitacShop.PegasRychlost = 0 Then _PocitacShop.PegasRychlost = 57600

                If String.IsNullOrEmpty(_PocitacShop.TaxISCesta) Then _PocitacShop.TaxISCesta = System.IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\TaxIS")
                If _PocitacShop.TaxISCesta.Length >= 100 Then _PocitacShop.TaxISCesta = "C:\Fiscal\TaxIS"
                ' Timeouts under 100, e.g. 50, are reset to 2000; 100 and above are kept.
                If _PocitacShop.TaxISTimeOut < 100 Then _PocitacShop.TaxISTimeOut = 2000
                If String.IsNullOrEmpty(_PocitacShop.TaxISRestServer) Then _PocitacShop.TaxISRestServer = "localhost"
                If _PocitacShop.TaxISRestPort = 0 Then _PocitacShop.TaxISRestPort = 8080

                If String.IsNullOrEmpty(_PocitacShop.EFoxEKasaCesta) Then _PocitacShop.EFoxEKasaCesta = System.IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\EFoxEK")
                If _PocitacShop.EFoxEKasaCesta.Length >= 100 Then _PocitacShop.EFoxEKasaCesta = "C:\Fiscal\EFoxEK"
                If _PocitacShop.EFoxEKasaPortCOM = 0 Then _PocitacShop.EFoxEKasaPortCOM = 3
                If _PocitacShop.EFoxEKasaPortRychlost = 0 Then _PocitacShop.EFoxEKasaPortRychlost = 115200
                If String.IsNullOrEmpty(_PocitacShop.EFoxEKasaLanServer) Then _PocitacShop.EFoxEKasaLanServer = "efox_BOCO011050"
                If _PocitacShop.EFoxEKasaLanPort = 0 Then _PocitacShop.EFoxEKasaLanPort = 49999

                If String.IsNullOrEmpty(_PocitacShop.TerminalAxaLanServer) Then _PocitacShop.TerminalAxaLanServer = "127.0.0.1"
                If _PocitacShop.TerminalAxaLanPort = 0 Then _PocitacShop.TerminalAxaLanPort = 15000
                If String.IsNullOrEmpty(_PocitacShop.TerminalAxaAplikaciaID) Then _PocitacShop.TerminalAxaAplikaciaID = "TIL001"
                If String.IsNullOrEmpty(_PocitacShop.TerminalAxaPosID) Then _PocitacShop.TerminalAxaPosID = "POS001"

                If _PocitacShop.DotykProfil Is Nothing Then
                    ' The touch profile is looked up by name and stays Nothing if no profile has
                    ' that name.
                    _PocitacShop.DotykProfil = Uow.FindObject(Of tDotykProfil)(CriteriaOperator.Parse($"{NameOf(tDotykProfil.Nazov)} = ?", "Základný"))
                End If
                If _PocitacShop.UzavierkaDennaDokladTyp.IsEmpty Then _PocitacShop.UzavierkaDennaDokladTyp = "204-00"
                If _PocitacShop.SkladPredvoleny.IsEmpty Then _PocitacShop.SkladPredvoleny = "00"
                If _PocitacShop.VydavatZaCenu = eAkaCenaTyp.Podľa_vyd_miesta Then _PocitacShop.VydavatZaCenu = eAkaCenaTyp.Cena_1
            End If
            Return _PocitacShop
        End Get
    End Property
    Private _skupinaShop As tNastaveniaShopSkupina
    ''' <summary>
    ''' Shop settings for the current user's group, created and committed on first use and cached
    ''' afterwards.
    ''' </summary>
    Public ReadOnly Property SkupinaShop As tNastaveniaShopSkupina
        Get
            If _skupinaShop Is Nothing Then
                ' The filter and the new record both use the group Oid of
                ' oAplikaciaData.AktualnyUzivatel.
                Dim SkN = New XPCollectionSun(Of tNastaveniaShopSkupina)(Uow, CriteriaOperator.Parse(String.Format("{0} = ?", "Skupina"), oAplikaciaData.AktualnyUzivatel.Skupina.Oid))
                If SkN.Count = 0 Then
                    _skupinaShop = New tNastaveniaShopSkupina(Uow)
                    _skupinaShop.Skupina = Uow.FindObjectByOid(Of tUzivatelSkupina)(oAplikaciaData.AktualnyUzivatel.Skupina.Oid, False)
                    _skupinaShop.SaveAndCommit()
                Else
                    _skupinaShop = SkN(0)
                End If
            End If
            Return _skupinaShop
        End Get
    End Property
    Private _Pocitac As tNastaveniaEcoSunPocitac
    ''' <summary>
    ''' Per-computer settings keyed like PocitacShop; a new record is committed with only its id,
    ''' and the defaults below stay uncommitted.
    ''' </summary>
    Public ReadOnly Property Pocitac As tNastaveniaEcoSunPocitac
        Get
            If _Pocitac Is Nothing Then
                Dim curPocitac As String = Systemove.VratPocitacID()
                Dim PocN = New XPCollectionSun(Of tNastaveniaEcoSunPocitac)(Uow, CriteriaOperator.Parse("PocitacID = ?", curPocitac))
                If PocN.Count = 0 Then
                    _Pocitac = New tNastaveniaEcoSunPocitac(Uow)
                    _Pocitac.PocitacID = curPocitac
                    _Pocitac.SaveAndCommit()
                Else
                    _Pocitac = PocN(0)
                End If
                If _Pocitac.BrinotiaAdresa.IsEmpty Then _Pocitac.BrinotiaAdresa = "A"
                If _Pocitac.MettlerToledoLanServer.IsEmpty Then _Pocitac.MettlerToledoLanServer = "192.168.1.128"
                If _Pocitac.MettlerToledoLanPort = 0 Then _Pocitac.MettlerToledoLanPort = 2305

            End If
            Return _Pocitac
        End Get
    End Property
    ''' <summary>
    ''' Only stores the context and opens Uow; every settings record is loaded lazily on first read.
    ''' </summary>
    Public Sub New(AplikaciaData As AplikaciaData)
        oAplikaciaData = AplikaciaData
        Uow = New UnitOfWorkEcoSun(oAplikaciaData)
    End Sub
    ''' <summary>
    ''' Saves first, then clears the caches, and only then opens a new unit, so the next reads load
    ''' fresh objects from the new Uow.
    ''' </summary>
    Public Sub ResetUow()
        Ulozit(oAplikaciaData)
        ResetNastaveni()
        Uow = New UnitOfWorkEcoSun(oAplikaciaData)
    End Sub
    ''' <summary>
    ''' Each getter loads or creates its record if it is not cached yet, so saving can insert
    ''' records that were never read before.
    ''' </summary>
    Public Sub Ulozit(ADE As AplikaciaDataEcosun)
        [Global].SaveAndCommit()
        GlobalRocna(ADE).SaveAndCommit()
        Uzivatel.SaveAndCommit()
        Pocitac.SaveAndCommit()
    End Sub
    ''' <summary>
    ''' Drops pending changes in Uow and reloads each settings object from the database; getters
    ''' that are not cached load or create their record first.
    ''' </summary>
    Public Sub ZahoditZmeny(ADE As AplikaciaDataEcosun)
        Uow.DropChanges()
        [Global].Reload()
        ' GlobalRocna has its own unit, so DropChanges above does not touch it; only Reload
        ' refreshes it.
        GlobalRocna(ADE).Reload()
        Uzivatel.Reload()
        Pocitac.Reload()
        GlobalMelvavel.Reload()
        GlobalOasis.Reload()
        GlobalPam.Reload()
        GlobalPu.Reload()
        GlobalShop.Reload()
        UzivatelShop.Reload()
        PocitacShop.Reload()
        CType(oAplikaciaData, AplikaciaDataEcosun).Licencie.Reload()
    End Sub

    Private _nastFenrevelTlacParam As NastFenrevelTlacParametre
    ''' <summary>
    ''' Created on first read with the application context and disposed together with this instance.
    ''' </summary>
    Public ReadOnly Property NastFenrevelTlacParam As NastFenrevelTlacParametre
        Get
            If _nastFenrevelTlacParam Is Nothing Then
                _nastFenrevelTlacParam = New NastFenrevelTlacParametre(oAplikaciaData)
            End If
            Return _nastFenrevelTlacParam
        End Get
    End Property
    ''' <summary>
    ''' Clears the caches tied to Uow. _globalRocna is kept because it has its own unit and is
    ''' refreshed when the year changes. GlobalMelvavel and GlobalShop query again anyway.
    ''' </summary>
    Public Sub ResetNastaveni()
        _global = Nothing
        lPamGlobal = Nothing
        lPuGlobal = Nothing
        lShopGlobal = Nothing
        lOasisGlobal = Nothing
        _uzivatel = Nothing
        _UzivatelShop = Nothing
        _UzivatelOasis = Nothing
        _PocitacShop = Nothing
        _skupinaShop = Nothing
        _Pocitac = Nothing
    End Sub

    Private disposedValue As Boolean

    ''' <summary>
    ''' Disposes Uow and the print parameter object only when called with disposing True;
    ''' disposedValue is set in either case, so later calls do nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                Uow.Dispose()
                ' Reading NastFenrevelTlacParam creates the object when none exists, so this check
                ' always passes.
                If NastFenrevelTlacParam IsNot Nothing Then
                    NastFenrevelTlacParam.Dispose()
                End If
            End If
        End If
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in 'Dispose(disposing As Boolean)' method
        Dispose(disposing:=True)
        GC.SuppressFinalize(Me)
    End Sub
#Region "Nastavovanie nastaveni pre rozne thready"
    ''' <summary>
    ''' Returns the object cached for the calling thread, or Nothing; ByRef lets it create the
    ''' dictionary in the shared field passed in.
    ''' </summary>
    Private Function DajNastaveniePreThread(Of T As XPObjectObneDor)(ByRef zoznam As Dictionary(Of Integer, T)) As T
        Dim threadID As Integer = Threading.Thread.CurrentThread.ManagedThreadId
        If zoznam Is Nothing Then
            zoznam = New Dictionary(Of Integer, T)
        End If
        If zoznam.ContainsKey(threadID) Then
            Dim nas = zoznam.Item(threadID)
            ' An invalidated object is removed from the dictionary and Nothing is returned, so the
            ' caller must load a new one.
            If CType(nas, IXPInvalidateableObject).IsInvalidated Then
                zoznam.Remove(threadID)
                Return Nothing
            Else
                Return nas
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Stores the object for the calling thread unless NoThreadSettings is on; with commit True
    ''' every stored object's unit is disposed first and the dictionary is emptied.
    ''' </summary>
    Private Sub UlozNastaveniePreThread(Of T As XPObjectObneDor)(ByRef zoznam As Dictionary(Of Integer, T), nast As T, commit As Boolean)
        If oAplikaciaData.SpolocneAppData.NoThreadSettings Then
            Return
        End If
        Dim threadID As Integer = Threading.Thread.CurrentThread.ManagedThreadId
        If commit Then
            For Each te In zoznam
                ' Exceptions while disposing a unit are swallowed so the rest of the entries are
                ' still disposed and the dictionary is still cleared.
                Try
                    te.Value.Uow.Dispose()
                Catch ex As Exception

                End Try
            Next
            zoznam.Clear()
        End If

        ' An existing entry for the thread is kept, not overwritten, and an invalidated object is
        ' never stored.
        If Not zoznam.ContainsKey(threadID) Then
            If Not CType(nast, IXPInvalidateableObject).IsInvalidated Then
                zoznam.Add(threadID, nast)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the calling thread's unit of work, creating one when none exists or the stored one
    ''' is disposed.
    ''' </summary>
    Private Function DajUowPreThread(ByRef zoznam As Dictionary(Of Integer, UnitOfWorkEcoSun)) As UnitOfWorkEcoSun
        Dim threadID As Integer = Threading.Thread.CurrentThread.ManagedThreadId
        If zoznam Is Nothing Then
            zoznam = New Dictionary(Of Integer, UnitOfWorkEcoSun)
        End If
        If zoznam.ContainsKey(threadID) Then
            Dim uowp = zoznam.Item(threadID)
            If uowp.IsDisposed Then
                zoznam.Remove(threadID)
                Return VytvorUowPreThread(zoznam, threadID)
            Else
                Return uowp
            End If
        End If
        Return VytvorUowPreThread(zoznam, threadID)
    End Function
    ''' <summary>
    ''' Dictionary.Add throws on a duplicate key; both callers first check or remove the thread's
    ''' entry.
    ''' </summary>
    Private Function VytvorUowPreThread(zoznam As Dictionary(Of Integer, UnitOfWorkEcoSun), ThreadID As Integer) As UnitOfWorkEcoSun
        Dim uowp_ = New UnitOfWorkEcoSun(oAplikaciaData)
        zoznam.Add(ThreadID, uowp_)
        Return uowp_
    End Function
    ''' <summary>
    ''' Stores the current global and Oasis settings for this thread with commit True, which first
    ''' disposes and clears every other thread's entry.
    ''' </summary>
    Private Sub UlozNastaveniaPreThready()
        UlozNastaveniePreThread(ZoznamGlobalEcoSun, _global, True)
        UlozNastaveniePreThread(ZoznamGlobalOasis, lOasisGlobal, True)
    End Sub

#End Region

End Class

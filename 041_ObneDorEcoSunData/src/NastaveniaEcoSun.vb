' Loads, creates and repairs settings records through DevExpress XPO units of work: global
' records, a yearly record, a per-period record, and records per user, per user group and per
' computer. Results are cached in shared per-thread lists, or in plain instance fields when the
' shared application data sets NoThreadSettings. Most getters follow the same path. They ask the
' per-thread list first. On a miss they query the table, create a record with defaults when none
' exists, and fill blank values. They then hand the result back to the list with a flag saying
' whether it was newly saved. Ulozit, ZahoditZmeny and ResetNastaveni drive many getters and
' fields together, and AktualizujNastaveniaPreThready publishes the instance fields to every list.
Imports System.Threading
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class NastaveniaEcoSun : Inherits NastaveniaCore : Implements IDisposable
    ''' <summary>
    ''' Unit of work returned by Uow when NoThreadSettings is set. The constructor creates it even
    ''' when the flag is off, and ResetUow replaces it.
    ''' </summary>
    Public UowForAllThreads As UnitOfWorkEcoSun
    Public IsInicialized As Boolean = False
    ''' <summary>
    ''' Month of the period used by GlobalPam. Zero counts as not set, and the first read of
    ''' GlobalPam fills it from the application's ROT object; AktualnyRok works the same way with
    ''' the year.
    ''' </summary>
    Public AktualnyMesiac As Integer
    Public AktualnyRok As Integer
    ''' <summary>
    ''' Shared by all instances: one list per settings type, passed to the base-class lookup and
    ''' update helpers. ZoznamUow plays the same role for units of work.
    ''' </summary>
    Private Shared ReadOnly ZoznamGlobalEcoSun As New ListNastaveniPoThreadeAAppData(Of tNastaveniaEcoSunGlobal)
    Private Shared ReadOnly ZoznamGlobalOasis As New ListNastaveniPoThreadeAAppData(Of tNastaveniaOasisGlobal)
    Private Shared ReadOnly ZoznamGlobalPu As New ListNastaveniPoThreadeAAppData(Of tNastaveniaPuGlobal)
    Private Shared ReadOnly ZoznamGlobalJu As New ListNastaveniPoThreadeAAppData(Of tNastaveniaJuGlobal)
    Private Shared ReadOnly ZoznamGlobalShop As New ListNastaveniPoThreadeAAppData(Of tNastaveniaShopGlobal)
    Private Shared ReadOnly ZoznamUzivatelEcosun As New ListNastaveniPoThreadeAAppData(Of tNastaveniaEcoSunUzivatel)
    Private Shared ReadOnly ZoznamUzivatelShop As New ListNastaveniPoThreadeAAppData(Of tNastaveniaShopUzivatel)
    Private Shared ReadOnly ZoznamUzivatelOasis As New ListNastaveniPoThreadeAAppData(Of tNastaveniaOasisUzivatel)
    Private Shared ReadOnly ZoznamUzivatelPam As New ListNastaveniPoThreadeAAppData(Of tNastaveniaPamUzivatel)
    Private Shared ReadOnly ZoznamSkupinaShop As New ListNastaveniPoThreadeAAppData(Of tNastaveniaShopSkupina)
    Private Shared ReadOnly ZoznamPocitacShop As New ListNastaveniPoThreadeAAppData(Of tNastaveniaShopPocitac)
    Private Shared ReadOnly ZoznamPocitacEcoSun As New ListNastaveniPoThreadeAAppData(Of tNastaveniaEcoSunPocitac)
    Private Shared ReadOnly ZoznamUow As New ListUnikatnychUowNastaveni
    ''' <summary>
    ''' Instance copies of the settings. They are passed to the per-thread lookup as its second
    ''' argument, and the getters write them only when NoThreadSettings is set. ResetNastaveni
    ''' clears them.
    ''' </summary>
    Private _global As tNastaveniaEcoSunGlobal
    Private _globalRocna As tNastaveniaEcoSunGlobalRocna
    Private cloneHelper As CopyXPOHelper
    ''' <summary>
    ''' lPamGlobal and lMelvavelGlobal have no per-thread list, and their getters overwrite them
    ''' regardless of NoThreadSettings.
    ''' </summary>
    Private lPamGlobal As tNastaveniaPamGlobal = Nothing
    Private lMelvavelGlobal As tNastaveniaMelvavelGlobal = Nothing
    Private lPuGlobal As tNastaveniaPuGlobal = Nothing
    Private lJuGlobal As tNastaveniaJuGlobal = Nothing
    Private lShopGlobal As tNastaveniaShopGlobal = Nothing
    Private lOasisGlobal As tNastaveniaOasisGlobal = Nothing
    Private ReadOnly _pomocnyUzivatel As New ThreadLocal(Of tUzivatelBase) ' za normálnych okolností toto nie je nastavené, ale dá sa to nastaviť pre Kolobežkovanie
    Private _uzivatel As tNastaveniaEcoSunUzivatel
    Private _UzivatelShop As tNastaveniaShopUzivatel
    Private _UzivatelOasis As tNastaveniaOasisUzivatel
    Private _UzivatelPam As tNastaveniaPamUzivatel
    Private _PocitacShop As tNastaveniaShopPocitac
    Private _skupinaShop As tNastaveniaShopSkupina
    Private _Pocitac As tNastaveniaEcoSunPocitac

    Public ReadOnly Property Uow As UnitOfWorkEcoSun
        Get
            ' With NoThreadSettings every caller shares UowForAllThreads. Otherwise the base
            ' helper picks a unit of work from ZoznamUow, and the result is cast to the EcoSun
            ' type.
            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then
                Return UowForAllThreads
            End If

            Return CType(DajUowPreThread(ZoznamUow), UnitOfWorkEcoSun)

        End Get

    End Property

    Public ReadOnly Property [Global] As tNastaveniaEcoSunGlobal
        Get
            ' A hit in the per-thread list returns at once and skips every repair below. With
            ' NoThreadSettings the hit is also copied into _global.
            Dim hlp = DajNastaveniePreThread(ZoznamGlobalEcoSun, _global)
            If hlp IsNot Nothing Then
                If oAplikaciaData.SpolocneAppData.NoThreadSettings Then
                    _global = hlp
                End If

                Return hlp
            End If

            ' Every repair below reads and writes through Uow, so the record belongs to the unit
            ' of work the Uow property picks for this call.
            Dim coll As New XPCollectionSun(Of tNastaveniaEcoSunGlobal)(Uow)
            Dim count = coll.Count
            Dim zmeneneNastavenia = False

            ' The user with Id "900" is fetched before branching because both a new record and a
            ' loaded one may need it as the notification user. FindObject yields Nothing when no
            ' such user exists.
            Dim vtuzivatelReklamacie = Uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Id=?", "900"))

            If count = 0 Then
                ' Inside the getter, [Global] without arguments is the implicit return variable,
                ' not a recursive call. The new record is saved only through the flag-driven
                ' commit further down.
                [Global] = New tNastaveniaEcoSunGlobal(Uow)
                [Global].NovyVzhladOrganizacieFormular = True
                [Global].NovyVzhladOrganizacieZoznam = True
                [Global].NovyVzhladOsoby = True
                [Global].NovyVzhladPripadyFormulare = True
                [Global].NovyVzhladPripadyZoznam = True
                [Global].TypVzhladuVTZ = 0
                [Global].NovyVzhladPrace = True
                [Global].NovyVzhladUlohyFormular = True
                [Global].NepouzivatIDOrganizacie = True
                [Global].WebMailyZobrazitPredOdoslanim = True
                [Global].WebMailySposob = 1

                [Global].VtzUzivatelPreNotifikacie = vtuzivatelReklamacie

                zmeneneNastavenia = True
            Else
                ' Only the first row is used; any further rows in the table are ignored.
                [Global] = coll(0)

            End If

            ' Repairs run on new and loaded records alike. An approval interval below 5 becomes
            ' 30: for example 0 or 4 become 30, while 5 stays.
            If [Global].SchvalovanieIntervalAutomat < 5 Then
                [Global].SchvalovanieIntervalAutomat = 30

                zmeneneNastavenia = True

            End If

            ' A missing home currency is filled with the euro record returned by
            ' DatoveFunkcieEcosun.DajEUR.
            If [Global].DomacaMena Is Nothing Then
                [Global].DomacaMena = DatoveFunkcieEcosun.DajEUR(Uow)

                zmeneneNastavenia = True

            End If

            ' A zero import batch size becomes 200. The audit-log archive days below follow the
            ' same zero-means-unset rule and become 100.
            If [Global].VfpImportDavkaPocet = 0 Then
                [Global].VfpImportDavkaPocet = 200

                zmeneneNastavenia = True

            End If

            ' This repair leaves zmeneneNastavenia untouched. The assigned user is committed here
            ' only when another repair in the same pass triggers the commit; otherwise it waits
            ' for a later save.
            If [Global].VtzUzivatelPreNotifikacie Is Nothing Then
                [Global].VtzUzivatelPreNotifikacie = vtuzivatelReklamacie
            End If

            If [Global].ArchivovatAuditLogDni = 0 Then
                [Global].ArchivovatAuditLogDni = 100

                zmeneneNastavenia = True
            End If

            ' One commit covers the creation and all repairs of this pass.
            If zmeneneNastavenia Then
                [Global].SaveAndCommit()
            End If

            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then
                _global = [Global]
            End If

            ' The flag tells the list helper whether the record was saved in this pass.
            AktualizujNastaveniePreThread(ZoznamGlobalEcoSun, [Global], zmeneneNastavenia)

            ' Access rights are reloaded through the shared application data while the global list
            ' reports fewer than two entries by BezpecnyPocet.
            If ZoznamGlobalEcoSun Is Nothing OrElse ZoznamGlobalEcoSun.BezpecnyPocet() < 2 Then
                oAplikaciaData.SpolocneAppData.DajPristupovePrava()
            End If

            ' The warning day count reaches AplikaciaData only on this miss path; list hits return
            ' before this line.
            AplikaciaData.CisloUpozornovatDni = [Global].UpozornovatDni
            Return [Global]

        End Get
    End Property
    ''' <summary>
    ''' Default property with a parameter, so Me(ADE) in Ulozit and ZahoditZmeny reads it. The
    ''' record is cached in _globalRocna and rebuilt only when that field is empty or the cached
    ''' record's unit of work holds a different year than ADE.Rok. For example, a record cached for
    ''' year Y and a call with year Y+1 trigger a new load or create for Y+1.
    ''' </summary>
    Default Public ReadOnly Property GlobalRocna(ADE As AplikaciaDataEcosun) As tNastaveniaEcoSunGlobalRocna
        Get
            ' AndAlso binds tighter than OrElse, so the test reads as "empty, or not empty and the
            ' year differs".
            If _globalRocna Is Nothing OrElse _globalRocna IsNot Nothing AndAlso _globalRocna.Uow.AplikaciaDataEcoSun.Rok <> ADE.Rok Then
                ' A separate unit of work is built from ADE rather than Uow, so the record comes
                ' from the given year's data. The year check above later reads it back through the
                ' record's Uow property.
                Dim lUow = New UnitOfWorkEcoSun(ADE)

                Dim coll As New XPCollectionSun(Of tNastaveniaEcoSunGlobalRocna)(lUow)
                Dim count = coll.Count
                Dim zmeneneNastavenia = False

                ' A new yearly record starts with both coefficients at zero and is committed
                ' immediately.
                If count = 0 Then
                    _globalRocna = New tNastaveniaEcoSunGlobalRocna(lUow)
                    _globalRocna.KoeficientPriebezny = 0
                    _globalRocna.KoeficientKoncorocny = 0

                    zmeneneNastavenia = True
                Else
                    _globalRocna = coll(0)

                End If

                If zmeneneNastavenia Then
                    _globalRocna.SaveAndCommit()
                End If

            End If

            Return _globalRocna

        End Get

    End Property
    Public ReadOnly Property GlobalPam() As tNastaveniaPamGlobal
        Get
            ' The period is read from ROT only while the fields are zero. After that it is kept,
            ' so later changes to ROT are not seen until the fields are reset to zero.
            If AktualnyMesiac = Nothing Then
                AktualnyMesiac = Uow.AplikaciaData.ROT.Obdobie
            End If

            If AktualnyRok = Nothing Then
                AktualnyRok = Uow.AplikaciaData.ROT.AppRok.Rok
            End If

            ' A cached record is reused only if XPO has not invalidated it and it belongs to the
            ' current month and year.
            If Not IsNothing(lPamGlobal) AndAlso Not DirectCast(lPamGlobal, IXPInvalidateableObject).IsInvalidated Then
                If lPamGlobal.Mesiac = AktualnyMesiac AndAlso lPamGlobal.Rok = AktualnyRok Then
                    ' A current-period record whose minimum, minimum wage and minimum hourly
                    ' tariff are all zero counts as empty. It is deleted and committed, then
                    ' rebuilt from an older period below.
                    If lPamGlobal.OdpocitatelneMinimum = 0 AndAlso lPamGlobal.MinimalnaMzda = 0 AndAlso lPamGlobal.MinHodinovaTarifa = 0 Then
                        Uow.Delete(lPamGlobal)
                        Uow.CommitChanges()
                    Else
                        Return lPamGlobal
                    End If
                End If
            End If

            ' Year descending, then month descending, so coll(0) is the latest stored period among
            ' the rows the filter below admits.
            Dim Sorting As New SortingCollection
            Sorting.Add(New SortProperty("Rok", SortingDirection.Descending))
            Sorting.Add(New SortProperty("Mesiac", SortingDirection.Descending))

            ' Duplicates are removed first, in a separate unit of work, so the period lookups
            ' below normally find a single row per period.
            SkontrolujDuplicityNastaveniaPAM(Uow.AplikaciaDataEcoSun)
            ' Only rows up to the current year pass. A later month of the current year still
            ' passes, because the filter checks only the year.
            Dim coll As New XPCollectionSun(Uow, GetType(tNastaveniaPamGlobal), CriteriaOperator.Parse($"{NameOf(tNastaveniaPamGlobal.Rok)}<=?", AktualnyRok))

            coll.Sorting = Sorting
            ' With no rows at all, an empty record for the current period is created and
            ' committed.
            If coll.Count = 0 Then
                lPamGlobal = New tNastaveniaPamGlobal(Uow) With {.Mesiac = AktualnyMesiac, .Rok = AktualnyRok}
                lPamGlobal.SaveAndCommit()
            Else
                ' An exact match on month and year is preferred over any older row.
                lPamGlobal = Uow.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse($"{NameOf(tNastaveniaPamGlobal.Mesiac)}=? And {NameOf(tNastaveniaPamGlobal.Rok)}=?", AktualnyMesiac, AktualnyRok))

                If lPamGlobal Is Nothing Then
                    ' Example: the current period is month 3, and the stored rows are month 1 of
                    ' the same year and month 12 of the previous year. coll(0) is month 1. It is
                    ' copied within the same Uow by CopyXPOHelper, stamped month 3 and committed,
                    ' so the new period starts with the previous period's values.
                    lPamGlobal = coll(0)
                    If lPamGlobal.Mesiac <> AktualnyMesiac OrElse lPamGlobal.Rok <> AktualnyRok Then
                        cloneHelper = New CopyXPOHelper(Uow, Uow)
                        lPamGlobal = cloneHelper.Copy(coll(0))
                        lPamGlobal.Mesiac = AktualnyMesiac
                        lPamGlobal.Rok = AktualnyRok

                        lPamGlobal.SaveAndCommit()
                    End If

                    ' The row is read again by period after the commit. If it is still not found,
                    ' the newest row of the collection is returned instead.
                    lPamGlobal = Uow.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse($"{NameOf(tNastaveniaPamGlobal.Mesiac)}=? And {NameOf(tNastaveniaPamGlobal.Rok)}=?", AktualnyMesiac, AktualnyRok))

                    If lPamGlobal Is Nothing Then
                        lPamGlobal = coll(0)
                    End If

                End If

            End If

            Return lPamGlobal
        End Get
    End Property

    ''' <summary>
    ''' Keeps one tNastaveniaPamGlobal row per year and month: the one with the latest
    ''' LogDatumZmeny. All others for that period are deleted and committed per period. It uses its
    ''' own unit of work, disposed by Using, and any exception ends the check without being
    ''' rethrown.
    ''' </summary>
    Public Shared Sub SkontrolujDuplicityNastaveniaPAM(in_AplikaciaDataEcoSun As AplikaciaDataEcosun)

        Using lUow As New UnitOfWorkEcoSun(in_AplikaciaDataEcoSun)

            Try

                Dim lvNastavnia As New XPView(lUow, GetType(tNastaveniaPamGlobal))
                ' Both view properties are marked as grouped (the fourth argument is True), so the
                ' view returns one row per distinct year and month pair instead of one per record.
                lvNastavnia.Properties.Add(New ViewProperty(NameOf(tNastaveniaPamGlobal.Rok),
                                     SortDirection.None,
                                     $"[{NameOf(tNastaveniaPamGlobal.Rok)}]",
                                     True, True))
                lvNastavnia.Properties.Add(New ViewProperty(NameOf(tNastaveniaPamGlobal.Mesiac),
                              SortDirection.None,
                              $"[{NameOf(tNastaveniaPamGlobal.Mesiac)}]",
                              True, True))

                If lvNastavnia.Count > 0 Then

                    Dim lsDuplicity As New List(Of Obdobia)

                    ' The pairs are copied into a list of Obdobia before any deletion starts.
                    For Each lRecord As ViewRecord In lvNastavnia
                        Dim lObdobie As New Obdobia

                        lObdobie.Rok = lRecord.Item(NameOf(tNastaveniaPamGlobal.Rok))
                        lObdobie.Mesiac = lRecord.Item(NameOf(tNastaveniaPamGlobal.Mesiac))

                        lsDuplicity.Add(lObdobie)
                    Next

                    For Each lDuplicita In lsDuplicity

                        Dim oRok As Integer = lDuplicita.Rok
                        Dim oMesiac As Integer = lDuplicita.Mesiac
                        Dim lcNastaveniaPam As XPCollection(Of tNastaveniaPamGlobal)

                        ' Sorted by LogDatumZmeny descending, so index 0 is the most recently
                        ' changed row of the period.
                        lcNastaveniaPam = New XPCollection(Of tNastaveniaPamGlobal)(lUow, CriteriaOperator.Parse($"{NameOf(tNastaveniaPamGlobal.Rok)}=? And {NameOf(tNastaveniaPamGlobal.Mesiac)}=?", oRok, oMesiac), New SortProperty() {New SortProperty($"{NameOf(tNastaveniaPamGlobal.LogDatumZmeny)}", SortingDirection.Descending)})

                        Dim lsNastaveniaCore As New List(Of tNastaveniaPamGlobal)

                        ' Example: three rows share a period. Index 0 is kept, and indexes 1 and 2
                        ' are collected, deleted and committed. A period with a single row is left
                        ' alone.
                        If lcNastaveniaPam.Count > 1 Then

                            For i = 0 To lcNastaveniaPam.Count - 1

                                If i = 0 Then
                                    Continue For
                                End If

                                lsNastaveniaCore.Add(lcNastaveniaPam(i))

                            Next

                            ' Rows are collected in the index loop first and deleted after it;
                            ' each period ends with its own commit.
                            For Each lNastaviniaCore As tNastaveniaPamGlobal In lsNastaveniaCore
                                lNastaviniaCore.Delete()
                            Next

                            lUow.CommitChanges()

                        End If

                    Next

                End If

            Catch ex As Exception
            End Try

        End Using

    End Sub

    ''' <summary>
    ''' Not cached per thread: every read queries the table and replaces lMelvavelGlobal. A new
    ''' record gets the prefix "DK" and is committed at once.
    ''' </summary>
    Public ReadOnly Property GlobalMelvavel() As tNastaveniaMelvavelGlobal
        Get
            ' Only the first row is used. A missing row is created and committed before it is
            ' returned.
            Dim coll As New XPCollectionSun(Of tNastaveniaMelvavelGlobal)(Uow)
            Dim count = coll.Count

            If count = 0 Then
                lMelvavelGlobal = New tNastaveniaMelvavelGlobal(Uow)
                lMelvavelGlobal.PrefixEvidCisla = "DK"
                lMelvavelGlobal.SaveAndCommit()
            Else
                lMelvavelGlobal = coll(0)
            End If

            Return lMelvavelGlobal
        End Get

    End Property

    Public ReadOnly Property GlobalPu() As tNastaveniaPuGlobal
        Get
            ' A list hit returns directly, and no defaults are checked on that path.
            Dim hlp = DajNastaveniePreThread(ZoznamGlobalPu, lPuGlobal)
            If hlp IsNot Nothing Then
                Return hlp
            End If

            Dim coll As New XPCollectionSun(Of tNastaveniaPuGlobal)(Uow)
            Dim count = coll.Count
            Dim zmeneneNastavenia = False

            If count = 0 Then
                ' GlobalPu here is the implicit return variable of the getter. The default
                ' accounts and document types are looked up by their code strings, and a code that
                ' does not exist leaves the reference as Nothing.
                GlobalPu = New tNastaveniaPuGlobal(Uow)
                GlobalPu.UcetHV = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "710"))
                GlobalPu.UcetPriebeznejZavierky = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "431"))
                GlobalPu.UcetSuvahovyZaciatocny = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "701"))
                GlobalPu.UcetSuvahovyKonecny = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "702"))
                GlobalPu.UcetSchvalovanieHV = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "431"))
                GlobalPu.DruhDokladuUzatvDavka = Uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh=?", "KS"))
                GlobalPu.DruhDokladuOtvDavka = Uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh=?", "PS"))

                GlobalPu.GenDavNaUzivatela = True

                '26.2.2025 Odstranujem 0 zo suvaha analyticky, nedratovo
                GlobalPu.Odstranit0zVS = True


                zmeneneNastavenia = True

                ' Only a new record is committed here. A loaded record is returned as stored, with
                ' no repairs.
                GlobalPu.SaveAndCommit()
            Else
                GlobalPu = coll(0)

            End If

            AktualizujNastaveniePreThread(ZoznamGlobalPu, GlobalPu, zmeneneNastavenia)
            ' The instance field is kept only in the NoThreadSettings mode; otherwise only the
            ' per-thread list holds the record.
            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then lPuGlobal = GlobalPu
            Return GlobalPu

        End Get
    End Property

    Public ReadOnly Property GlobalJu() As tNastaveniaJuGlobal
        Get
            Dim hlp = DajNastaveniePreThread(ZoznamGlobalJu, lJuGlobal)
            If hlp IsNot Nothing Then
                Return hlp
            End If

            Dim coll As New XPCollectionSun(Of tNastaveniaJuGlobal)(Uow)
            Dim count = coll.Count
            Dim zmeneneNastavenia = False

            If count = 0 Then
                ' A new record gets no defaults and is not committed here. It stays pending in Uow
                ' while the list is told it is new.
                GlobalJu = New tNastaveniaJuGlobal(Uow)

                zmeneneNastavenia = True
            Else
                GlobalJu = coll(0)

            End If

            AktualizujNastaveniePreThread(ZoznamGlobalJu, GlobalJu, zmeneneNastavenia)
            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then lJuGlobal = GlobalJu
            Return GlobalJu

        End Get
    End Property
    Public ReadOnly Property GlobalShop() As tNastaveniaShopGlobal
        Get
            Dim hlp = DajNastaveniePreThread(ZoznamGlobalShop, lShopGlobal)
            If hlp IsNot Nothing Then
                Return hlp
            End If

            Dim coll As New XPCollectionSun(Of tNastaveniaShopGlobal)(Uow)
            Dim count = coll.Count
            Dim zmeneneNastavenia = False

            If count = 0 Then
                ' A new record rounds prices and quantities to two places and is committed
                ' immediately.
                GlobalShop = New tNastaveniaShopGlobal(Uow)
                GlobalShop.ZaokruhlenieCena = eZaokruhlenie.Dve
                GlobalShop.ZaokruhlenieMnozstvo = eZaokruhlenie.Dve
                GlobalShop.SaveAndCommit()

                zmeneneNastavenia = True
            Else
                GlobalShop = coll(0)

                ' A stored iNastaveny rounding becomes Dve. These changes stay pending in Uow
                ' only: the flag stays False and nothing is committed here.
                If GlobalShop.ZaokruhlenieCena = eZaokruhlenie.iNastaveny Then
                    GlobalShop.ZaokruhlenieCena = eZaokruhlenie.Dve
                End If

                If GlobalShop.ZaokruhlenieMnozstvo = eZaokruhlenie.iNastaveny Then
                    GlobalShop.ZaokruhlenieMnozstvo = eZaokruhlenie.Dve
                End If

            End If

            AktualizujNastaveniePreThread(ZoznamGlobalShop, GlobalShop, zmeneneNastavenia)

            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then
                lShopGlobal = GlobalShop
            End If

            Return GlobalShop

        End Get
    End Property
    Public ReadOnly Property GlobalOasis() As tNastaveniaOasisGlobal
        Get
            Dim hlp = DajNastaveniePreThread(ZoznamGlobalOasis, lOasisGlobal)
            If hlp IsNot Nothing Then
                Return hlp
            End If

            Dim coll As New XPCollectionSun(Of tNastaveniaOasisGlobal)(Uow)
            Dim count = coll.Count

            If count = 0 Then
                ' A new record is filled with defaults for valuation, price levels, rounding,
                ' accounts, VAT supply codes, Intrastat thresholds and credit limits, then
                ' committed once.
                GlobalOasis = New tNastaveniaOasisGlobal(Uow)
                GlobalOasis.MetodaOcenovania = eMetodaOcenovania.Vážený_priemer
                GlobalOasis.CharakterCeny1 = eCharakterCeny.Veľkoobchodná
                GlobalOasis.CharakterCeny2 = eCharakterCeny.Veľkoobchodná
                GlobalOasis.CharakterCeny3 = eCharakterCeny.Maloobchodná
                GlobalOasis.CharakterCeny4 = eCharakterCeny.Nepoužívať
                GlobalOasis.CharakterCeny5 = eCharakterCeny.Nepoužívať
                GlobalOasis.CharakterCeny6 = eCharakterCeny.Nepoužívať
                GlobalOasis.CharakterCeny7 = eCharakterCeny.Nepoužívať
                GlobalOasis.CharakterCeny8 = eCharakterCeny.Nepoužívať
                GlobalOasis.ZaokruhleniePredajnychCien = eZaokruhlenie.Dve
                GlobalOasis.ZaokruhleniePredajnychCienCM = eZaokruhlenie.Dve
                GlobalOasis.ZaokruhlenieNakupnychCien = eZaokruhlenie.Dve
                GlobalOasis.ZaokruhlenieNakupnychCienCM = eZaokruhlenie.Dve

                GlobalOasis.PrirazkaCeny1 = eCenoveHladiny.Nákupná_cena
                GlobalOasis.PrirazkaCeny2 = eCenoveHladiny.Nákupná_cena
                GlobalOasis.PrirazkaCeny3 = eCenoveHladiny.Nákupná_cena

                ' These assignments override the three just above, so a new record ends with
                ' Nákupná_cena_s_ON for the first three markups.
                GlobalOasis.PrirazkaCeny1 = eCenoveHladiny.Nákupná_cena_s_ON
                GlobalOasis.PrirazkaCeny2 = eCenoveHladiny.Nákupná_cena_s_ON
                GlobalOasis.PrirazkaCeny3 = eCenoveHladiny.Nákupná_cena_s_ON

                GlobalOasis.PrirazkaCeny4 = eCenoveHladiny.Žiadna_cena
                GlobalOasis.PrirazkaCeny5 = eCenoveHladiny.Žiadna_cena
                GlobalOasis.PrirazkaCeny6 = eCenoveHladiny.Žiadna_cena
                GlobalOasis.PrirazkaCeny7 = eCenoveHladiny.Žiadna_cena
                GlobalOasis.PrirazkaCeny8 = eCenoveHladiny.Žiadna_cena

                GlobalOasis.VydavatZaCenu = eAkaCenaTyp.Cena_1
                GlobalOasis.Splatnost = 14
                GlobalOasis.AktualizovatPrirazku = True
                GlobalOasis.ZapnutZvyrazneniePrijmuNaSklad = True
                GlobalOasis.GenDavZakazkyVsade = True
                GlobalOasis.TrieditPolozkyVzdyPodlaPoradia = True
                GlobalOasis.HotovostVpp = True
                ' The document type and both accounts are looked up by code; a missing code leaves
                ' the reference as Nothing.
                GlobalOasis.DruhDokladuKR = Uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh=?", "KR"))
                GlobalOasis.UcetKrZisk = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "663"))
                GlobalOasis.UcetKrStrata = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet=?", "563"))
                GlobalOasis.Reklamacia = 24

                GlobalOasis.HranicaKomodity = 0.01D
                ' DatoveFunkcieEcosun.DajPlnenie resolves the VAT supply records for the codes
                ' "PTK02" (input) and "N03" (output).
                GlobalOasis.PlnenieDphKomodityVstup = DatoveFunkcieEcosun.DajPlnenie(Uow, "PTK02")
                GlobalOasis.PlnenieDphKomodityVystup = DatoveFunkcieEcosun.DajPlnenie(Uow, "N03")

                GlobalOasis.Paragraf68d = False

                GlobalOasis.PovolitZaporNaSklade = True
                GlobalOasis.PovolitVydatNadDispStav = True

                GlobalOasis.NeotacatAdresy = True

                GlobalOasis.IntrastatPrahTransakcie = 200
                GlobalOasis.IntrastatKodPrahuTransakcie = "99500000"
                GlobalOasis.IntrastatPrahTransakciePE = 200
                GlobalOasis.IntrastatKodPrahuTransakciePE = "99500000"

                GlobalOasis.KreditObmedzenieFA = eKreditObmedzenie.UpozorniPriVystaveni
                GlobalOasis.KreditObmedzenieOBJ = eKreditObmedzenie.UpozorniPriVystaveni
                GlobalOasis.PrekrocenyKredit = 1

                GlobalOasis.DesatinneMiestaPriMnozstve = 2

                GlobalOasis.DobaSledovaniaPohybovObalu = 12
                GlobalOasis.KorekciaPriCM = True

                ' The new record is committed here and the list is updated with True inside this
                ' branch, so the shared update after the If block exists only in the Else branch.
                GlobalOasis.SaveAndCommit()

                AktualizujNastaveniePreThread(ZoznamGlobalOasis, GlobalOasis, True)
            Else
                Dim zmeneneNastavenia = False

                ' For a loaded record, every numeric field compared with Nothing is compared with
                ' zero: a due period of 0 becomes 14, a complaint period of 0 becomes 24, and so
                ' on below.
                GlobalOasis = coll(0)

                If GlobalOasis.Splatnost = Nothing Then
                    GlobalOasis.Splatnost = 14
                    zmeneneNastavenia = True
                End If

                ' The value Podľa_vyd_miesta is replaced by Cena_1 on every load; PocitacShop
                ' applies the same replacement.
                If GlobalOasis.VydavatZaCenu = eAkaCenaTyp.Podľa_vyd_miesta Then
                    GlobalOasis.VydavatZaCenu = eAkaCenaTyp.Cena_1
                    zmeneneNastavenia = True
                End If

                If GlobalOasis.Reklamacia = Nothing Then
                    GlobalOasis.Reklamacia = 24
                    zmeneneNastavenia = True
                End If

                If GlobalOasis.DesatinneMiestaPriMnozstve = Nothing Then
                    GlobalOasis.DesatinneMiestaPriMnozstve = 2
                    zmeneneNastavenia = True
                End If

                If GlobalOasis.DobaSledovaniaPohybovObalu = Nothing Then
                    GlobalOasis.DobaSledovaniaPohybovObalu = 12
                    zmeneneNastavenia = True
                End If

                If GlobalOasis.HranicaKomodity = Nothing Then
                    GlobalOasis.HranicaKomodity = 0.01D
                    zmeneneNastavenia = True
                End If

                ' A missing VAT supply record, or one whose Kod is empty, is replaced by a fresh
                ' lookup of the default code.
                If GlobalOasis.PlnenieDphKomodityVstup Is Nothing Then
                    GlobalOasis.PlnenieDphKomodityVstup = DatoveFunkcieEcosun.DajPlnenie(Uow, "PTK02")
                    zmeneneNastavenia = True
                Else
                    If GlobalOasis.PlnenieDphKomodityVstup.Kod.IsEmpty Then
                        GlobalOasis.PlnenieDphKomodityVstup = DatoveFunkcieEcosun.DajPlnenie(Uow, "PTK02")
                        zmeneneNastavenia = True
                    End If
                End If

                If GlobalOasis.PlnenieDphKomodityVystup Is Nothing Then
                    GlobalOasis.PlnenieDphKomodityVystup = DatoveFunkcieEcosun.DajPlnenie(Uow, "N03")
                    zmeneneNastavenia = True
                Else
                    If GlobalOasis.PlnenieDphKomodityVystup.Kod.IsEmpty Then
                        GlobalOasis.PlnenieDphKomodityVystup = DatoveFunkcieEcosun.DajPlnenie(Uow, "N03")
                        zmeneneNastavenia = True
                    End If
                End If

                ' An empty separator for variant numbers becomes "-".
                If String.IsNullOrEmpty(GlobalOasis.VariantyCisloOddelovac) Then
                    GlobalOasis.VariantyCisloOddelovac = "-"
                    zmeneneNastavenia = True
                End If

                If GlobalOasis.DpdProdukt = eDpdProduct.Nič Then
                    GlobalOasis.DpdProdukt = eDpdProduct.DPD_Home
                    zmeneneNastavenia = True
                End If

                ' FIFO is turned into weighted average on every load, so a FIFO value never
                ' survives a pass through this getter.
                If GlobalOasis.MetodaOcenovania = eMetodaOcenovania.FIFO Then
                    GlobalOasis.MetodaOcenovania = eMetodaOcenovania.Vážený_priemer
                    zmeneneNastavenia = True
                End If

                ' A single commit covers all repairs of the Else branch.
                If zmeneneNastavenia Then
                    GlobalOasis.SaveAndCommit()
                End If

                AktualizujNastaveniePreThread(ZoznamGlobalOasis, GlobalOasis, zmeneneNastavenia)

            End If

            ' NastavGlobalFormat runs only on the miss path; list hits return before reaching it.
            GlobalOasis.NastavGlobalFormat()

            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then lOasisGlobal = GlobalOasis

            Return GlobalOasis

        End Get
    End Property

    Public ReadOnly Property VlastnaOrganizaciaFromUnit(Unit As UnitOfWorkSun) As tOrganizacia
        Get
            ' Returns Nothing when no own organization is set, or when the given unit is still
            ' loading objects. Otherwise the same record is fetched by its Oid in the caller's
            ' unit, not in Uow.
            If [Global].VlastnaOrganizacia Is Nothing Then Return Nothing
            If Unit.IsObjectsLoading Then Return Nothing
            Return CType(Unit.GetObjectByKey(GetType(tOrganizacia), [Global].VlastnaOrganizacia.Oid), tOrganizacia)
        End Get
    End Property

    ''' <summary>
    ''' Vypíná možnosť používať uživateľa, používa ho pri zálohovaní.
    ''' </summary>
    Private Property PomocnyUzivatel As tUzivatelBase
        Get
            ' ThreadLocal gives each thread its own helper user, which is Nothing unless
            ' NastavUzivatela sets it.
            Return _pomocnyUzivatel.Value
        End Get
        Set(value As tUzivatelBase)
            _pomocnyUzivatel.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Clears the cached user fields and sets the helper user for this thread, then reads each user
    ''' getter and passes the result with its field to Reload. While the helper user is set, those
    ''' getters skip the per-thread lookup and query for the helper user, until
    ''' VynulujDocasnehoUzivatela clears it on the same thread.
    ''' </summary>
    Public Sub NastavUzivatela(lauziv As tUzivatelBase)
        _uzivatel = Nothing
        _UzivatelShop = Nothing
        _UzivatelOasis = Nothing
        _UzivatelPam = Nothing
        PomocnyUzivatel = lauziv
        Reload(Uzivatel, _uzivatel)
        Reload(UzivatelOasis, _UzivatelOasis)
        Reload(UzivatelShop, _UzivatelShop)
        Reload(UzivatelPam, _UzivatelPam)

    End Sub

    Public Sub VynulujDocasnehoUzivatela()
        PomocnyUzivatel = Nothing
    End Sub


    Public ReadOnly Property Uzivatel() As tNastaveniaEcoSunUzivatel
        Get
            Dim hlp As tNastaveniaEcoSunUzivatel = Nothing
            ' The per-thread lookup is consulted only when no helper user is set, so a helper user
            ' always causes a fresh query.
            If PomocnyUzivatel Is Nothing Then hlp = DajNastaveniePreThread(ZoznamUzivatelEcosun, _uzivatel)
            Dim zmeneneNastavenia As Boolean = False
            If hlp Is Nothing Then
                Dim locUzivatel As tUzivatelBase
                ' The helper user takes precedence; otherwise DataSpolFun supplies the current
                ' user or group.
                If PomocnyUzivatel IsNot Nothing Then locUzivatel = PomocnyUzivatel Else locUzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Nothing)

                ' Matches on the Oid of the related user, so one settings row is expected per
                ' user.
                Dim coll As New XPCollectionSun(Of tNastaveniaEcoSunUzivatel)(Uow, CriteriaOperator.Parse("Uzivatel.Oid=?", locUzivatel.Oid))
                Dim count = coll.Count

                If count = 0 Then
                    ' The user is fetched again by Oid inside Uow so the new record references an
                    ' object of the same unit of work. A new record shows mails before sending,
                    ' uses the shared mail settings, gets the new CRM and PRO menus only when
                    ' NoveMenuCrmPro allows it, and is committed immediately.
                    hlp = New tNastaveniaEcoSunUzivatel(Uow)
                    hlp.Uzivatel = Uow.GetObjectByKey(Of tUzivatelBase)(locUzivatel.Oid)
                    hlp.MailyZobrazitPredOdoslanim = True
                    hlp.SpolocneMailNastavenie = True
                    If NoveMenuCrmPro() Then
                        hlp.CrmNovyVzhladMenu = True
                        hlp.ProNovyVzhladMenu = True
                    End If
                    hlp.SaveAndCommit()
                    zmeneneNastavenia = True
                Else
                    hlp = coll(0)
                End If

                ' When the record's user is not the same object instance as locUzivatel, the
                ' per-thread entry of this type is removed before the update below. The comparison
                ' is by reference, not by Oid.
                If locUzivatel IsNot Nothing And locUzivatel IsNot hlp.Uzivatel Then
                    RemoveNastavenieZoZoznamu(Of tNastaveniaEcoSunUzivatel)(ZoznamUzivatelEcosun)
                End If
                locUzivatel = Nothing

            End If

            AktualizujNastaveniePreThread(ZoznamUzivatelEcosun, hlp, zmeneneNastavenia)

            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then _uzivatel = hlp
            Return hlp
        End Get
    End Property

    Private Function NoveMenuCrmPro() As Boolean
        Dim apd = Uow.AplikaciaDataEcoSun.SpolocneAppData
        ' Returns False when any one of nine flags on the shared application data is set, and True
        ' otherwise. Or evaluates every operand.
        If apd.Welnedor Or apd.RALRAREX Or apd.AldeRix Or apd.Zaldera Or apd.SOLLEREN Or apd.Basler Or apd.Alsario Or apd.Tortatix Or apd.Nortevik Then
            Return False
        End If
        Return True
    End Function

    Public ReadOnly Property UzivatelShop() As tNastaveniaShopUzivatel
        Get
            Dim hlp As tNastaveniaShopUzivatel = Nothing
            If PomocnyUzivatel Is Nothing Then hlp = DajNastaveniePreThread(ZoznamUzivatelShop, _UzivatelShop)
            Dim zmeneneNastavenia As Boolean = False
            If hlp Is Nothing Then
                Dim locUzivatel As tUzivatelBase
                If PomocnyUzivatel IsNot Nothing Then locUzivatel = PomocnyUzivatel Else locUzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Nothing)
                ' Here the criterion compares the [Uzivatel] reference with the Oid directly,
                ' unlike Uzivatel, which filters on Uzivatel.Oid.
                Dim coll As New XPCollectionSun(Of tNastaveniaShopUzivatel)(Uow, CriteriaOperator.Parse("[Uzivatel] = ? ", locUzivatel.Oid))
                Dim count = coll.Count

                If count = 0 Then
                    hlp = New tNastaveniaShopUzivatel(Uow)
                    ' When locUzivatel is Nothing, the current user or group is fetched through
                    ' Uow instead.
                    If locUzivatel IsNot Nothing Then
                        hlp.Uzivatel = Uow.GetObjectByKey(Of tUzivatelBase)(locUzivatel.Oid)
                    Else
                        hlp.Uzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Uow)
                    End If
                    ' A new record uses the warehouse numbered "00", searches by EAN, and searches
                    ' by name with Ctrl.
                    hlp.Sklad = DirectCast(Uow.FindObject(GetType(tSklad), CriteriaOperator.Parse("Cislo = ? ", "00")), tSklad)
                    hlp.AkoHladat = tNastaveniaShopUzivatel.eAkoHladat.Ean
                    hlp.AkoHladatCtrl = tNastaveniaShopUzivatel.eAkoHladat.Nazov
                    hlp.SaveAndCommit()
                    zmeneneNastavenia = True
                Else
                    hlp = coll(0)
                End If

                If locUzivatel IsNot Nothing And locUzivatel IsNot hlp.Uzivatel Then
                    RemoveNastavenieZoZoznamu(Of tNastaveniaShopUzivatel)(ZoznamUzivatelShop)
                End If

            End If

            ' This default applies on every read, including list hits, and is not committed here.
            If String.IsNullOrEmpty(hlp.Hladanie) Then
                hlp.Hladanie = "0-1;1-1;2-1;3-1;4-1;5-0"
            End If

            AktualizujNastaveniePreThread(ZoznamUzivatelShop, hlp, zmeneneNastavenia)

            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then _UzivatelShop = hlp
            Return hlp

        End Get
    End Property

    Public ReadOnly Property UzivatelOasis() As tNastaveniaOasisUzivatel
        Get
            Dim hlp As tNastaveniaOasisUzivatel = Nothing
            If PomocnyUzivatel Is Nothing Then hlp = DajNastaveniePreThread(ZoznamUzivatelOasis, _UzivatelOasis)
            Dim zmeneneNastavenia As Boolean = False
            If hlp Is Nothing Then
                Dim locUzivatel As tUzivatelBase
                If PomocnyUzivatel IsNot Nothing Then locUzivatel = PomocnyUzivatel Else locUzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Nothing)

                Dim coll As New XPCollectionSun(Of tNastaveniaOasisUzivatel)(Uow, CriteriaOperator.Parse("[Uzivatel] = ? ", locUzivatel.Oid))
                Dim count = coll.Count

                If count = 0 Then
                    hlp = New tNastaveniaOasisUzivatel(Uow)
                    If locUzivatel IsNot Nothing Then
                        hlp.Uzivatel = Uow.GetObjectByKey(Of tUzivatelBase)(locUzivatel.Oid)
                    Else
                        hlp.Uzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Uow)
                    End If
                    hlp.NezobrazovatUctovnyFormular = True
                    hlp.SaveAndCommit()
                    zmeneneNastavenia = True
                Else
                    hlp = coll(0)
                End If

                If locUzivatel IsNot Nothing And locUzivatel IsNot hlp.Uzivatel Then
                    RemoveNastavenieZoZoznamu(Of tNastaveniaOasisUzivatel)(ZoznamUzivatelOasis)
                End If
            End If

            ' Not (x > 0) catches both zero and negative values, so for example 0 or -3 become 7.
            If Not (hlp.PredajNaKartachDniDozadu > 0) Then
                hlp.PredajNaKartachDniDozadu = 7
            End If

            ' Empty search strings for sales and purchasing get fixed defaults on every read; they
            ' are not committed here.
            If String.IsNullOrEmpty(hlp.HladanieOdbyt) Then
                hlp.HladanieOdbyt = "0-1;1-1;2-1;3-1;4-0"
            End If

            If String.IsNullOrEmpty(hlp.HladanieNakup) Then
                hlp.HladanieNakup = "0-1;1-1;2-1;3-1"
            End If

            AktualizujNastaveniePreThread(ZoznamUzivatelOasis, hlp, zmeneneNastavenia)

            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then _UzivatelOasis = hlp
            Return hlp
        End Get
    End Property

    Public ReadOnly Property UzivatelPam() As tNastaveniaPamUzivatel
        Get
            Dim hlp As tNastaveniaPamUzivatel = Nothing
            If PomocnyUzivatel Is Nothing Then hlp = DajNastaveniePreThread(ZoznamUzivatelPam, _UzivatelPam)
            Dim zmeneneNastavenia As Boolean = False
            If hlp Is Nothing Then
                Dim locUzivatel As tUzivatelBase
                If PomocnyUzivatel IsNot Nothing Then locUzivatel = PomocnyUzivatel Else locUzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Nothing)

                Dim coll As New XPCollectionSun(Of tNastaveniaPamUzivatel)(Uow, CriteriaOperator.Parse("[Uzivatel] = ? ", locUzivatel.Oid))
                Dim count = coll.Count

                If count = 0 Then
                    ' A new record gets only its user and is committed at once; there are no
                    ' further defaults.
                    hlp = New tNastaveniaPamUzivatel(Uow)
                    If locUzivatel IsNot Nothing Then
                        hlp.Uzivatel = Uow.GetObjectByKey(Of tUzivatelBase)(locUzivatel.Oid)
                    Else
                        hlp.Uzivatel = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Uow)
                    End If

                    hlp.SaveAndCommit()
                    zmeneneNastavenia = True
                Else
                    hlp = coll(0)
                End If

                If locUzivatel IsNot Nothing And locUzivatel IsNot hlp.Uzivatel Then
                    RemoveNastavenieZoZoznamu(Of tNastaveniaPamUzivatel)(ZoznamUzivatelPam)
                End If
            End If

            AktualizujNastaveniePreThread(ZoznamUzivatelPam, hlp, zmeneneNastavenia)

            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then _UzivatelPam = hlp
            Return hlp
        End Get
    End Property

    ''' <summary>
    ''' Takto to robíme lebo tie ostatné na seba vyhadzujú stack overflow, pač je to aplikačné
    ''' </summary>
    Public ReadOnly Property PocitacShop() As tNastaveniaShopPocitac
        Get
            ' Keyed by computer, not by user: the ID comes from Systemove.VratPocitacID, and one
            ' row per ID is expected.
            Dim hlp = DajNastaveniePreThread(ZoznamPocitacShop, _PocitacShop)
            Dim zmeneneNastavenia = False
            If hlp Is Nothing Then
                Dim lPocitacID = Systemove.VratPocitacID()
                Dim coll As New XPCollectionSun(Of tNastaveniaShopPocitac)(Uow, CriteriaOperator.Parse("PocitacID = ? ", lPocitacID))
                Dim count = coll.Count
                If count = 0 Then
                    ' Each path for a new record is built under the computer folder and cut to at
                    ' most 100 characters by Left.
                    hlp = New tNastaveniaShopPocitac(Uow)
                    hlp.PocitacID = lPocitacID

                    ' EFox
                    hlp.EFoxCesta = Left(IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\EFox"), 100)

                    ' The type, port, speed and server values below are the fiscal-device defaults
                    ' for a new record; the repairs after the If block fall back to the same
                    ' values.
                    hlp.EFoxTyp = FiscalEcoSun.eTypEFox.FiServ
                    hlp.EFoxPrinterType = FiscalEcoSun.eTypEFoxTlaciaren.Termo

                    hlp.EFoxTcpPortCOM = 3
                    hlp.EFoxTcpServer = "localhost"
                    hlp.EFoxTcpPort = 2055

                    hlp.EFoxZdielanie = False
                    hlp.EFoxUsbPortCOM = 3
                    hlp.EFoxComPortCOM = 3
                    hlp.EFoxComPortRychlost = 19200
                    hlp.EFoxLanServer = "efox_BOCO011050"
                    hlp.EFoxLanPort = 49999

                    ' Pegas
                    hlp.PegasCesta = Left(IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\Pegas"), 100)

                    hlp.PegasPortCOM = 4
                    hlp.PegasRychlost = 57600
                    hlp.PegasZdielanie = False

                    ' TaxIS
                    hlp.TaxISTyp = FiscalEcoSun.eTypTaxIS.USB
                    hlp.TaxISCesta = Left(IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\TaxIS"), 100)
                    hlp.TaxISTimeOut = 2000

                    hlp.TaxISRestServer = "localhost"
                    hlp.TaxISRestPort = 8080

                    ' EFoxEKasa
                    hlp.EFoxEKasaTyp = FiscalEcoSun.eTypEFoxEKasa.USB
                    hlp.EFoxEKasaCesta = Left(IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\EFoxEK"), 100)
                    hlp.EFoxEKasaPortCOM = 3
                    hlp.EFoxEKasaPortRychlost = 115200
                    hlp.EFoxEKasaLanServer = "efox_BOCO011050"
                    hlp.EFoxEKasaLanPort = 49999

                    ' Fiscal PRO
                    hlp.FiskalProCesta = Left(IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\FiskalPro"), 100)
                    hlp.FiskalProLanServer = "192.168.1.1"
                    hlp.FiskalProLanPort = 6090

                    ' Emulator
                    hlp.EmulatorCesta = Left(IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\Emulator"), 100)
                    hlp.EmulatorTlaciaren = "Microsoft Print to PDF"

                    hlp.TerminalAxaLanServer = "127.0.0.1"
                    hlp.TerminalAxaLanPort = 15000
                    hlp.TerminalAxaAplikaciaID = "TIL001"
                    hlp.TerminalAxaPosID = "POS001"
                    hlp.TerminalAxaTlacObchodnik = True
                    hlp.TerminalAxaTlacZakaznik = True

                    ' A new record is committed once here. The repairs that follow run on it too,
                    ' but only in memory.
                    hlp.SaveAndCommit()
                    zmeneneNastavenia = True
                Else
                    hlp = coll(0)
                End If

                ' EFox
                If String.IsNullOrEmpty(hlp.EFoxCesta) Then
                    ' This and the following repairs run for new and loaded records alike, after
                    ' any commit above, so they change the object in Uow only.
                    hlp.EFoxCesta = IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\EFox")
                End If

                ' A path of 100 or more characters is replaced by a fixed root path. Example: a
                ' new record whose combined path was cut to exactly 100 characters meets this test
                ' in the same pass and gets the fixed path.
                If hlp.EFoxCesta.Length >= 100 Then
                    hlp.EFoxCesta = "C:\Fiscal\EFox"
                End If

                ' For numeric fields, Nothing means zero, so a port or speed of 0 gets its
                ' default.
                If hlp.EFoxTcpPortCOM = Nothing Then
                    hlp.EFoxTcpPortCOM = 3
                End If

                If String.IsNullOrEmpty(hlp.EFoxTcpServer) Then
                    hlp.EFoxTcpServer = "localhost"
                End If

                If hlp.EFoxTcpPort = Nothing Then
                    hlp.EFoxTcpPort = 2055
                End If

                If hlp.EFoxUsbPortCOM = Nothing Then
                    hlp.EFoxUsbPortCOM = 3
                End If

                If hlp.EFoxComPortCOM = Nothing Then
                    hlp.EFoxComPortCOM = 3
                End If

                If hlp.EFoxComPortRychlost = Nothing Then
                    hlp.EFoxComPortRychlost = 19200
                End If

                If String.IsNullOrEmpty(hlp.EFoxLanServer) Then
                    hlp.EFoxLanServer = "efox_BOCO011050"
                End If

                If hlp.EFoxLanPort = Nothing Then
                    hlp.EFoxLanPort = 49999
                End If

                ' Pegas
                If String.IsNullOrEmpty(hlp.PegasCesta) Then
                    hlp.PegasCesta = IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\Pegas")
                End If

                If hlp.PegasCesta.Length >= 100 Then
                    hlp.PegasCesta = "C:\Fiscal\Pegas"
                End If

                If hlp.PegasPortCOM = Nothing Then
                    hlp.PegasPortCOM = 4
                End If

                If hlp.PegasRychlost = Nothing Then
                    hlp.PegasRychlost = 57600
                End If

                ' TaxIS
                If String.IsNullOrEmpty(hlp.TaxISCesta) Then
                    hlp.TaxISCesta = IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\TaxIS")
                End If

                If hlp.TaxISCesta.Length >= 100 Then
                    hlp.TaxISCesta = "C:\Fiscal\TaxIS"
                End If

                ' Timeouts below 100 become 2000: for example 50 becomes 2000, while 100 stays.
                If hlp.TaxISTimeOut < 100 Then
                    hlp.TaxISTimeOut = 2000
                End If
                If String.IsNullOrEmpty(hlp.TaxISRestServer) Then
                    hlp.TaxISRestServer = "localhost"
                End If
                ' A REST port of 0 becomes 8080.
                If hlp.TaxISRestPort = 0 Then
                    hlp.TaxISRestPort = 8080
                End If


                If String.IsNullOrEmpty(hlp.EFoxEKasaCesta) Then
                    hlp.EFoxEKasaCesta = IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\EFoxEK")
                End If

                If hlp.EFoxEKasaCesta.Length >= 100 Then
                    hlp.EFoxEKasaCesta = "C:\Fiscal\EFoxEK"
                End If

                If hlp.EFoxEKasaPortCOM = Nothing Then
                    hlp.EFoxEKasaPortCOM = 3
                End If

                If hlp.EFoxEKasaPortRychlost = Nothing Then
                    hlp.EFoxEKasaPortRychlost = 115200
                End If

                If String.IsNullOrEmpty(hlp.EFoxEKasaLanServer) Then
                    hlp.EFoxEKasaLanServer = "efox_BOCO011050"
                End If

                If hlp.EFoxEKasaLanPort = Nothing Then
                    hlp.EFoxEKasaLanPort = 49999
                End If


                If String.IsNullOrEmpty(hlp.FiskalProCesta) Then
                    hlp.FiskalProCesta = IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\FiskalPro")
                End If

                If String.IsNullOrEmpty(hlp.FiskalProLanServer) Then
                    ' viete ako funguje pridelovanie IP adries, Google Cloud a MAC, takto to bolo najjednoduchšie

                    hlp.FiskalProLanServer = "192.168.1.1"
                End If

                If hlp.FiskalProLanPort = Nothing Then
                    hlp.FiskalProLanPort = 6090
                End If

                ' Emulator
                If String.IsNullOrEmpty(hlp.EmulatorCesta) Then
                    hlp.EmulatorCesta = IO.Path.Combine(oAplikaciaData.Cesty.PocitacFolder, "Fiscal\Emulator")
                End If

                If String.IsNullOrEmpty(hlp.EmulatorTlaciaren) Then
                    hlp.EmulatorTlaciaren = "Microsoft Print to PDF"
                End If


                If String.IsNullOrEmpty(hlp.TerminalAxaLanServer) Then
                    hlp.TerminalAxaLanServer = "127.0.0.1"
                End If

                If hlp.TerminalAxaLanPort = Nothing Then
                    hlp.TerminalAxaLanPort = 15000
                End If

                If String.IsNullOrEmpty(hlp.TerminalAxaAplikaciaID) Then
                    hlp.TerminalAxaAplikaciaID = "TIL001"
                End If

                If String.IsNullOrEmpty(hlp.TerminalAxaPosID) Then
                    hlp.TerminalAxaPosID = "POS001"
                End If

                If hlp.DotykProfil Is Nothing Then
                    ' A missing touch profile is looked up by the name "Základný"; if no such
                    ' profile exists, the field stays Nothing.
                    hlp.DotykProfil = Uow.FindObject(Of tDotykProfil)(CriteriaOperator.Parse($"{NameOf(tDotykProfil.Nazov)} = ?", "Základný"))
                End If

                ' IsEmpty on these strings decides whether the daily closing document type and the
                ' default warehouse get their fixed codes.
                If hlp.UzavierkaDennaDokladTyp.IsEmpty Then
                    hlp.UzavierkaDennaDokladTyp = "204-00"
                End If

                If hlp.SkladPredvoleny.IsEmpty Then
                    hlp.SkladPredvoleny = "00"
                End If

                If hlp.VydavatZaCenu = eAkaCenaTyp.Podľa_vyd_miesta Then
                    hlp.VydavatZaCenu = eAkaCenaTyp.Cena_1
                End If

            End If

            ' The changed flag is True only when the record was created in this pass.
            AktualizujNastaveniePreThread(ZoznamPocitacShop, hlp, zmeneneNastavenia)

            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then _PocitacShop = hlp
            Return hlp
        End Get
    End Property

    Public ReadOnly Property SkupinaShop() As tNastaveniaShopSkupina
        Get
            Dim hlp As tNastaveniaShopSkupina = DajNastaveniePreThread(ZoznamSkupinaShop, _skupinaShop)
            Dim zmeneneNastavenia = False
            If hlp Is Nothing Then
                ' Keyed by the Oid of the current user's group; the helper user does not affect
                ' this getter.
                Dim Coll As New XPCollectionSun(Of tNastaveniaShopSkupina)(Uow, CriteriaOperator.Parse($"{NameOf(tNastaveniaShopSkupina.Skupina)} = ?", oAplikaciaData.AktualnyUzivatel.Skupina.Oid))
                Dim count = Coll.Count
                If count = 0 Then
                    hlp = New tNastaveniaShopSkupina(Uow)
                    ' The group is loaded into Uow by Oid, so the new record references an object
                    ' of the same unit of work, and the record is committed immediately.
                    hlp.Skupina = Uow.FindObjectByOid(Of tUzivatelSkupina)(oAplikaciaData.AktualnyUzivatel.Skupina.Oid, False)
                    hlp.SaveAndCommit()
                    zmeneneNastavenia = True
                Else
                    hlp = Coll(0)
                End If
            End If

            AktualizujNastaveniePreThread(ZoznamSkupinaShop, hlp, zmeneneNastavenia)

            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then _skupinaShop = hlp
            Return hlp
        End Get
    End Property

    Public ReadOnly Property Pocitac() As tNastaveniaEcoSunPocitac
        Get
            Dim hlp = DajNastaveniePreThread(ZoznamPocitacEcoSun, _Pocitac)
            Dim zmeneneNastavenia = False
            If hlp Is Nothing Then
                ' One row per computer ID; a new row gets only its ID before it is committed.
                Dim lPocitacID = Systemove.VratPocitacID()
                Dim coll As New XPCollectionSun(Of tNastaveniaEcoSunPocitac)(Uow, CriteriaOperator.Parse("PocitacID = ?", lPocitacID))
                Dim count = coll.Count
                If count = 0 Then
                    hlp = New tNastaveniaEcoSunPocitac(Uow)
                    hlp.PocitacID = lPocitacID
                    hlp.SaveAndCommit()
                    zmeneneNastavenia = True
                Else
                    hlp = coll(0)
                End If

                ' Empty address and server values and a zero port get fixed defaults, which are
                ' not committed here.
                If hlp.BrinotiaAdresa.IsEmpty Then
                    hlp.BrinotiaAdresa = "A"
                End If

                If hlp.MettlerToledoLanServer.IsEmpty Then
                    hlp.MettlerToledoLanServer = "192.168.1.128"
                End If

                If hlp.MettlerToledoLanPort = Nothing Then
                    hlp.MettlerToledoLanPort = 2305
                End If

            End If

            AktualizujNastaveniePreThread(ZoznamPocitacEcoSun, hlp, zmeneneNastavenia)

            If oAplikaciaData.SpolocneAppData.NoThreadSettings Then _Pocitac = hlp
            Return hlp
        End Get
    End Property


    Public Sub New(AplikaciaData As AplikaciaData)
        MyBase.New(AplikaciaData)
        ' The shared unit of work is built right after base construction, whether or not
        ' NoThreadSettings is set.
        UowForAllThreads = New UnitOfWorkEcoSun(oAplikaciaData)
    End Sub

    Public Sub ResetUow()
        ' Order matters: pending settings are saved through the current units of work first, then
        ' the caches are cleared, and only then is the shared unit of work replaced.
        Ulozit(oAplikaciaData)
        ResetNastaveni()
        UowForAllThreads = New UnitOfWorkEcoSun(oAplikaciaData)
    End Sub

    Public Sub Ulozit(ADE As AplikaciaDataEcosun)
        ' Each record is read through its getter, so a missing one is created before being
        ' committed. Me(ADE) reads the yearly record for the given year.
        [Global].SaveAndCommit()
        Me(ADE).SaveAndCommit()
        Uzivatel.SaveAndCommit()
        Pocitac.SaveAndCommit()

        ' After committing, the instance fields are pushed to every per-thread list with the
        ' changed flag set.
        AktualizujNastaveniaPreThready()

    End Sub

    Public Sub ZahoditZmeny(ADE As AplikaciaDataEcosun)
        ' DropChanges discards pending changes in the Uow picked for this call. The lists are then
        ' updated and every record is read again through its getter and passed with its field to
        ' Reload.
        Uow.DropChanges()
        AktualizujNastaveniaPreThready()

        Reload([Global], _global)
        ' The yearly record is reloaded directly, without a field.
        Me(ADE).Reload()
        Reload(Uzivatel, _uzivatel)
        Reload(UzivatelOasis, _UzivatelOasis)
        Reload(Pocitac, _Pocitac)
        Reload(GlobalMelvavel, lMelvavelGlobal)
        Reload(GlobalOasis, lOasisGlobal)
        Reload(GlobalPu, lPuGlobal)
        Reload(GlobalJu, lJuGlobal)
        Reload(GlobalPam, lPamGlobal)
        Reload(GlobalShop, lShopGlobal)
        Reload(UzivatelShop, _UzivatelShop)
        Reload(PocitacShop, _PocitacShop)
        ' The licences of the application data are reloaded last.
        CType(oAplikaciaData, AplikaciaDataEcosun).Licencie.Reload()

    End Sub

    ' ---------------------- spolocne pre kazdy modul ------------------------------

    '''<summary>Parametre tlaciarni do tlacovony</summary>
    Private _nastFenrevelTlacParam As NastFenrevelTlacParametre

    ''' <summary>
    ''' Parametre tlaciarní Ecosun
    ''' </summary>
    Public ReadOnly Property NastFenrevelTlacParam As NastFenrevelTlacParametre
        Get
            ' Created on first read from oAplikaciaData and kept for the lifetime of this
            ' instance.
            If _nastFenrevelTlacParam Is Nothing Then
                _nastFenrevelTlacParam = New NastFenrevelTlacParametre(oAplikaciaData)
            End If
            Return _nastFenrevelTlacParam
        End Get
    End Property


    Public Sub ResetNastaveni()
        ' Clears the cached fields except lMelvavelGlobal and lJuGlobal, then pushes the field
        ' values to the per-thread lists.
        _global = Nothing
        _globalRocna = Nothing
        lPamGlobal = Nothing
        lPuGlobal = Nothing
        lShopGlobal = Nothing
        lOasisGlobal = Nothing
        _uzivatel = Nothing
        _UzivatelShop = Nothing
        _UzivatelOasis = Nothing
        _UzivatelPam = Nothing
        _PocitacShop = Nothing
        _skupinaShop = Nothing
        _Pocitac = Nothing
        AktualizujNastaveniaPreThready()
    End Sub

#Region "IDisposable Support"

    ''' <summary>
    ''' True after the first Dispose call, so later calls skip the cleanup.
    ''' </summary>
    Private disposedValue As Boolean ' Zistite nadmerné volania

    ' Uvoľniť spravované prostriedky
    Protected Overridable Shadows Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                ' Uow resolves as usual, so with NoThreadSettings the shared unit is disposed;
                ' otherwise the current thread's unit from ZoznamUow is disposed.
                Uow.Dispose()

                ' Reading NastFenrevelTlacParam creates the object when it is absent, so the test
                ' always passes and a never-used object is created here only to be disposed.
                If NastFenrevelTlacParam IsNot Nothing Then
                    NastFenrevelTlacParam.Dispose()
                End If

            End If

        End If

        disposedValue = True

    End Sub

    ' Tento kód pridal Visual Basic pre správne implementovanie vzoru objektu odstránenia.
    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        ' Cleanup runs with disposing set to True; SuppressFinalize then removes this instance
        ' from finalization.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Pushes every cached instance field into its per-thread list with the changed flag set.
    ''' lMelvavelGlobal and lPamGlobal have no list and are not included.
    ''' </summary>
    Private Sub AktualizujNastaveniaPreThready()

        ' Each field is passed as it stands, so in the NoThreadSettings mode the lists receive the
        ' records the getters stored, and after ResetNastaveni they receive Nothing.
        AktualizujNastaveniePreThread(ZoznamGlobalEcoSun, _global, True)
        AktualizujNastaveniePreThread(ZoznamGlobalOasis, lOasisGlobal, True)
        AktualizujNastaveniePreThread(ZoznamGlobalPu, lPuGlobal, True)
        AktualizujNastaveniePreThread(ZoznamGlobalJu, lJuGlobal, True)
        AktualizujNastaveniePreThread(ZoznamGlobalShop, lShopGlobal, True)
        AktualizujNastaveniePreThread(ZoznamUzivatelEcosun, _uzivatel, True)
        AktualizujNastaveniePreThread(ZoznamUzivatelShop, _UzivatelShop, True)
        AktualizujNastaveniePreThread(ZoznamSkupinaShop, _skupinaShop, True)
        AktualizujNastaveniePreThread(ZoznamUzivatelOasis, _UzivatelOasis, True)
        AktualizujNastaveniePreThread(ZoznamUzivatelPam, _UzivatelPam, True)
        AktualizujNastaveniePreThread(ZoznamPocitacShop, _PocitacShop, True)
        AktualizujNastaveniePreThread(ZoznamPocitacEcoSun, _Pocitac, True)
    End Sub

End Class

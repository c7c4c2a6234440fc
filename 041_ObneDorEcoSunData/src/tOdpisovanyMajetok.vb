Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.LSS)>
<Aplikacia(eAplikaciaTyp.PU)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Udajova)>
<NazovTabulky("Odpisovany majetok", "Odpisovaný majetok")>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.ZakazanoOznacovat)>
Public Class tOdpisovanyMajetok
    Inherits XpoEcoSun

    ''' <summary>
    ''' Snapshot of manually entered monthly values that FinalizaciaMesacnychOdpisov takes just
    ''' before it deletes months past the last accounting month. PridajMesacnyOdpis reads it when a
    ''' record for the same year and month is created again, so a manual amount survives being
    ''' trimmed and regenerated. It stays Nothing until the first finalization on this instance.
    ''' </summary>
    Private ManualneZadaneVymazane As List(Of ManualneZadanyOdpis)
    ''' <summary>
    ''' Set only while an extension movement is projected, to the count of monthly records plus the
    ''' extension months of that movement.
    ''' </summary>
    Private OcakavanyPocetMesiacovPoPredlzeni As Integer
    ''' <summary>
    ''' Copied from the extension movement in AktualizujRocneOdpisyUctovne;
    ''' AktualizujMesacneOdpisyUctovne adds it to the count of remaining months when it projects a
    ''' movement that follows an extension.
    ''' </summary>
    Private KorekciaZostavajucichMesiacov As Integer

    ''' <summary>
    ''' Public switch read in several places: it makes the tax opening balance include the year's
    ''' recorded movements, changes how linear accounting amounts are spread over months, and makes
    ''' a month's movement total accumulate instead of being overwritten.
    ''' </summary>
    <NonPersistent> Public PrepocetMano_27_8_2023 As Boolean
    ''' <summary>
    ''' Cleared by InicializaciaPrepoctu and filled whenever PrepocetOdpisov returns False, so
    ''' callers read it after a False result.
    ''' </summary>
    <NonPersistent> Public ChybovaSprava As String

    ''' <summary>
    ''' Selects the tax or the accounting branch in helpers that serve both sides.
    ''' </summary>
    Private Enum eOdpis
        Daňový
        Účtovný
    End Enum

    ''' <summary>
    ''' Holds the values of one manual monthly record, keyed by Rok and Mesiac, so they can be
    ''' restored after the record is deleted.
    ''' </summary>
    Public Class ManualneZadanyOdpis
        Public Property Rok As Integer
        Public Property Mesiac As Integer
        Public Property OdpisUctovny As Decimal
        Public Property KorekciaOpravkyVyradenieUctovne As Decimal
    End Class

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' Loaded once per recalculation by InicializaciaPrepoctu and released by FinalizaciaPrepoctu;
    ''' AktualnaDanovaSkupina and AktualnaUctovnaSkupina query these lists in memory, so they are
    ''' usable only between those two calls.
    ''' </summary>
    Private ZoznamDanovychSkupin As List(Of tDanovaOdpisSkupinaMajetok)
    Private ZoznamUctovnychSkupin As List(Of tUctovnaOdpisSkupinaMajetok)
    ''' <summary>
    ''' Group codes of the latest replayed movement that carried a group; the year-based group
    ''' lookups filter on them.
    ''' </summary>
    Private AktualnaDanovaSkupinaKod As Integer
    Private AktualnaUctovnaSkupinaKod As Integer
    ''' <summary>
    ''' Current depreciation methods; NastavParametrePohybu sets them from movements that carry a
    ''' group, and a method-change movement sets them directly.
    ''' </summary>
    Private AktualnyDanovyOdpis As eMajetokOdpis
    Private AktualnyUctovnyOdpis As eMajetokOdpis
    ''' <summary>
    ''' Running totals of the tax and accounting amounts of all movements replayed so far; they are
    ''' the base that linear and accelerated depreciation divide and that residuals are measured
    ''' against.
    ''' </summary>
    Private SumaPohybovDanova As Decimal = 0
    Private SumaPohybovUctovna As Decimal = 0
    ''' <summary>
    ''' Years before this one are left as stored; when it is above zero the reset step is skipped
    ''' and existing records are not used to seed the residual.
    ''' </summary>
    Private PocitatOdRoku As Integer = 0
    ''' <summary>
    ''' Developer switch passed to the recalculation; it changes how the accelerated first-year
    ''' amount is rounded before residuals and unclaimed amounts are derived from it.
    ''' </summary>
    Private lVyvojarsky As Boolean = False
    ''' <summary>
    ''' Year and month in which the accounting residual last reached zero (or the last month
    ''' processed). VynulujZvysneRoky zeroes accounting values of later years,
    ''' FinalizaciaMesacnychOdpisov deletes later months and NastavRocneUctovneOdpisy sums months
    ''' only up to this month.
    ''' </summary>
    Private PoslednyUctovnyRok As Integer = 0
    Private _poslednyUctovnyMesiac As Integer = 0

    ''' <summary>
    ''' Monthly amount computed in the year of an extension; later years of the same movement reuse
    ''' it instead of recomputing.
    ''' </summary>
    Private PredlzenyMesacnyOdpis As Decimal
    ''' <summary>
    ''' Full-year linear tax amount, written by AktualizujRocnyOdpisDanovy only after it has asked
    ''' for the year's amount, so DajSumuCelehoRocnehoOdpisuRovnomerneho sees the value from the
    ''' previous tax-year call. Local variables of the same name in the two projection subs hide
    ''' this field there.
    ''' </summary>
    Private RocnyOdpis As Decimal
    ''' <summary>
    ''' Pro-rated tax amount for the disposal year; the rounding helpers store it and
    ''' AktualizujRocnyOdpisDanovy adds it to the disposal correction when the movement claims tax
    ''' depreciation.
    ''' </summary>
    Private AlikvotnyRocnyOdpisDan As Decimal

    ''' <summary>
    ''' First-year accelerated tax amount that was not claimed; later-year accelerated formulas
    ''' subtract it from the previous residual.
    ''' </summary>
    Private Property NeuplatnenyOdpisDanovy As Decimal

    Private _neuplatnenyOdpisUctovny As Decimal
    ''' <summary>
    ''' Accounting counterpart of the unclaimed first-year amount, set after the monthly pass of the
    ''' first year and subtracted in later accelerated years.
    ''' </summary>
    Private Property NeuplatnenyOdpisUctovny As Decimal
        Get
            Return _neuplatnenyOdpisUctovny
        End Get
        Set(value As Decimal)
            _neuplatnenyOdpisUctovny = value
        End Set
    End Property

    Private Property PoslednyUctovnyMesiac As Integer
        Get
            Return _poslednyUctovnyMesiac
        End Get
        Set(value As Integer)
            _poslednyUctovnyMesiac = value
        End Set
    End Property
#Region "Manipulacne funkcie"
    ''' <summary>
    ''' Public entry point. A non-depreciated asset is refused with a message; a
    ''' MissingFieldException raised when no group is defined for a year becomes a False result with
    ''' that message, and any other exception propagates. Because the commit is the last step of the
    ''' core routine, changes made before such an exception stay uncommitted in the unit of work.
    ''' </summary>
    Public Function PrepocetOdpisov(Optional OdRoku As Integer = 0, Optional vyvojarsky As Boolean = False) As Boolean

        If Neodpisovany = True Then
            ChybovaSprava = "Tento majetok je neodpisovaný."
            Return False
        End If

        Try
            Return PrepocetOdpisovCore(, vyvojarsky)
        Catch ex As MissingFieldException
            ChybovaSprava = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Replays all movements in date order and rebuilds the yearly and monthly depreciation
    ''' records. Returns True on success or when there are no movements, False with ChybovaSprava
    ''' set when the earliest movement is not a placement.
    ''' </summary>
    Private Function PrepocetOdpisovCore(Optional OdRoku As Integer = 0,
                           Optional vyvojarsky As Boolean = False) As Boolean

        ' With no movements nothing is reset or committed and the error message keeps its previous
        ' value.
        If Me.Pohyby.Count = 0 Then Return True

        PocitatOdRoku = OdRoku
        lVyvojarsky = vyvojarsky
        ' Local sorted copy hides the Pohyby collection for the rest of the routine; chronological
        ' order matters because every movement builds on the running sums and records left by
        ' earlier ones. OrderBy is stable, so movements with the same date keep their collection
        ' order.
        Dim Pohyby = Me.Pohyby.Cast(Of tPohybMajetok).OrderBy(Function(x) x.Datum).ToList
        ' The placement must come first because the running sums and every first-year rule start
        ' from it; the check runs before any record is changed.
        If Pohyby(0).JeZaradenie = False Then
            ChybovaSprava = "Chýba zaradenie"
            Return False
        End If
        ' Loads groups and clears the sums before the reset so the first projection starts from
        ' zero.
        InicializaciaPrepoctu()

        VynulujVsetkyOdpisy()
        ' Many helpers read Me.Zaradenie for the first-year date, month and amounts, so it is
        ' assigned before any projection; Prepocet later sets it again to the earliest placement
        ' movement.
        Me.Zaradenie = Pohyby(0)
        ' Order matters: the group and method must be current before the sums grow, and both must
        ' be in place before the projection reads them.
        NastavParametrePohybu(Me.Zaradenie)
        AktualizujSumuPohybov(Me.Zaradenie)
        VypocetOdpisov(Me.Zaradenie)
        ' Index 0 is the placement already handled above, so the loop starts at the second
        ' movement.
        For Poradie As Integer = 1 To Pohyby.Count - 1
            Dim pohyb = Pohyby(Poradie)
            ' Movements with no tax amount, no accounting amount and no extension months change
            ' nothing and are skipped, except freezes, group changes and method changes, which
            ' matter even with zero amounts.
            If pohyb.Ciastka = 0 And pohyb.CiastkaUctovna = 0 And pohyb.PocetMesiacovPredlzeniaUct = 0 And
               pohyb.DruhPohybu.Typ <> eTypPohybuMajetok.ZmrazenieRocnehoOdpisu And
               pohyb.DruhPohybu.Typ <> eTypPohybuMajetok.ZmenaOdpisovejSkupiny And
                pohyb.DruhPohybu.Typ <> eTypPohybuMajetok.ZmenaSposobuOdpisovania Then Continue For

            ' In the global developer mode, movements marked "-" in Zaznam are left out of the
            ' replay.
            If Systemove.VyvojarskyMod AndAlso pohyb.Zaznam = "-" Then Continue For

            ' Applied before the Select so the movement's own group and method govern its
            ' projection.
            NastavParametrePohybu(pohyb)
            Select Case pohyb.DruhPohybu.Typ
                ' Value-changing movements (increase, disposal, partial disposal, decrease, group
                ' change) move the running sums first and then reproject both sides from their
                ' date.
                Case eTypPohybuMajetok.ZvysenieCeny : AktualizujSumuPohybov(pohyb) : VypocetOdpisov(pohyb)
                Case eTypPohybuMajetok.Vyradenie : AktualizujSumuPohybov(pohyb) : VypocetOdpisov(pohyb)
                Case eTypPohybuMajetok.CiastocneVyradenie : AktualizujSumuPohybov(pohyb) : VypocetOdpisov(pohyb)
                Case eTypPohybuMajetok.ZnizenieCeny : AktualizujSumuPohybov(pohyb) : VypocetOdpisov(pohyb)
                ' An extension only reprojects the accounting side and does not change the sums.
                Case eTypPohybuMajetok.PredlzenieOdpisovania : AktualizujRocneOdpisyUctovne(pohyb)
                ' A freeze only reprojects the tax side; AktualizujRocnyOdpisDanovy books zero for
                ' the freeze year and continues normally afterwards.
                Case eTypPohybuMajetok.ZmrazenieRocnehoOdpisu : AktualizujRocneOdpisyDanove(pohyb)
                Case eTypPohybuMajetok.ZmenaOdpisovejSkupiny : AktualizujSumuPohybov(pohyb) : VypocetOdpisov(pohyb)
                ' The methods are taken from this movement even when it carries no group, which
                ' NastavParametrePohybu would otherwise require.
                Case eTypPohybuMajetok.ZmenaSposobuOdpisovania
                        AktualnyDanovyOdpis = pohyb.DanovyOdpis
                        AktualnyUctovnyOdpis = pohyb.UctovnyOdpis
                        AktualizujSumuPohybov(pohyb)
                        VypocetOdpisov(pohyb)
                ' Creating a provision and a second placement movement need no projection, so
                ' these cases do nothing.
                Case eTypPohybuMajetok.TvorbaOpravnejPolozky
                Case eTypPohybuMajetok.ZrusenieOpravnejPolozky
                    ' Cancelling a provision changes the running sums only when the Sysaren flag
                    ' is set. The accounting side is reprojected either way.
                    If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Sysaren = True Then AktualizujSumuPohybov(pohyb)
                    AktualizujRocneOdpisyUctovne(pohyb)
                Case eTypPohybuMajetok.Zaradenie
                Case eTypPohybuMajetok.ZaradenieOdpisovanehoMajetku
            End Select
        Next

        ' Yearly records are numbered and purged, then monthly records are numbered, purged and
        ' trimmed after the last accounting month, then totals are refreshed, the unit of work is
        ' committed and the group lists are released.
        FinalizaciaRocnychOdpisov()
        FinalizaciaMesacnychOdpisov()
        Prepocet()
        Me.Uow.CommitChanges()
        FinalizaciaPrepoctu()
        Return True
    End Function

    ''' <summary>
    ''' Both group lists are read in full once here so that every year lookup during the replay is
    ''' done in memory.
    ''' </summary>
    Private Sub InicializaciaPrepoctu()
        ChybovaSprava = ""
        SumaPohybovDanova = 0
        SumaPohybovUctovna = 0
        ZoznamDanovychSkupin = (From s In Me.Uow.Query(Of tDanovaOdpisSkupinaMajetok) Select s).ToList
        ZoznamUctovnychSkupin = (From s In Me.Uow.Query(Of tUctovnaOdpisSkupinaMajetok) Select s).ToList
    End Sub

    ''' <summary>
    ''' Amounts are added as signed values; the disposal code negates a disposal amount to get its
    ''' share, so disposals lower the sums and a full disposal brings them back to zero.
    ''' </summary>
    Private Sub AktualizujSumuPohybov(Pohyb As tPohybMajetok)
        SumaPohybovDanova += Pohyb.Ciastka
        SumaPohybovUctovna += Pohyb.CiastkaUctovna
    End Sub

    ''' <summary>
    ''' Tax depreciation is always projected; accounting depreciation only when the AppPU licence
    ''' flag is set.
    ''' </summary>
    Private Sub VypocetOdpisov(pohyb As tPohybMajetok)
        AktualizujRocneOdpisyDanove(pohyb)
        If AplikaciaDataEcoSun.Licencie.AppPU = True Then AktualizujRocneOdpisyUctovne(pohyb)
    End Sub

#Region "Projekcia roky dane"
    ''' <summary>
    ''' Projects the tax side year by year from the movement's year until the residual reaches zero.
    ''' The starting residual is the running sum, or, when a record for that year exists, the
    ''' recalculation starts from the beginning and the year is not locked, the record's opening
    ''' balance plus the movement amount (for a disposal the opening balance alone). Example:
    ''' opening 8000 and an increase of 2000 start the loop at 10000.
    ''' </summary>
    Private Sub AktualizujRocneOdpisyDanove(pohyb As tPohybMajetok)
        Dim Rok As Integer = pohyb.Datum.Year
        ' At most one yearly record per year is expected; SingleOrDefault throws when two exist.
        Dim RocnyOdpis = (From o As tOdpisRocnyMajetok In OdpisyRocne Where o.Rok = Rok).SingleOrDefault
        Dim AktualnyZostatok = SumaPohybovDanova
        If RocnyOdpis IsNot Nothing AndAlso PocitatOdRoku = 0 AndAlso RocnyOdpis.ZamknutyDanovy = False Then
            If pohyb.JeVyradenie Then AktualnyZostatok = RocnyOdpis.PociatocnyZostatokDanovy Else _
                AktualnyZostatok = If(PrepocetMano_27_8_2023 = True, RocnyOdpis.PociatocnyZostatokDanovy + pohyb.Ciastka + RocnyOdpis.PohybyDanove, RocnyOdpis.PociatocnyZostatokDanovy + pohyb.Ciastka)
        End If

        ' An asset placed after partial depreciation starts from its residual value, and a year-0
        ' record with its opening state is created.
        If pohyb.JeZaradenieOdpisovaneho Then
            AktualnyZostatok = pohyb.ZostatkovaCena
            VytvorPociatocnyStavDanovy(pohyb)
        End If

        ' When the asset is disposed in a year whose previous year already ended at zero, -1 marks
        ' the case: the loop still runs for the disposal year and both amount helpers return zero
        ' for a disposal with a negative residual.
        If JeRokVyradeniaPoOdpisani(pohyb, RocnyOdpis, eOdpis.Daňový) Then AktualnyZostatok = -1

        ' The disposal-year condition forces that year to be processed even when the residual is
        ' zero, so the disposal and its correction are recorded.
        Do While AktualnyZostatok > 0 Or JeRokVyradenia(pohyb, Rok)
            RocnyOdpis = AktualizujRocnyOdpisDanovy(pohyb, Rok, AktualnyZostatok)
            ' The negative marker is turned into zero after one pass, so the loop stops after the
            ' disposal year; a residual below half a cent also counts as zero.
            AktualnyZostatok = If(AktualnyZostatok < 0, 0, RocnyOdpis.ZostatokDanovy)
            If Math.Round(AktualnyZostatok, 2) = 0 Then AktualnyZostatok = 0
            Rok += 1
            ' Hard stop after 100 years so a residual that never falls cannot loop forever.
            If Rok - pohyb.Datum.Year > 100 Then Exit Do
        Loop

        ' Rok now points to the first year not reached, and tax values of that year and all later
        ' years are cleared. Example: movement in year Y, residual reaching zero in Y+3, so tax
        ' values from Y+4 on are zeroed.
        VynulujZvysneRoky(Rok, eOdpis.Daňový)
    End Sub

    ''' <summary>
    ''' Computes one year's tax record and returns it so the caller can continue from its residual.
    ''' Years before PocitatOdRoku and tax-locked years are returned unchanged.
    ''' </summary>
    Private Function AktualizujRocnyOdpisDanovy(Pohyb As tPohybMajetok, Rok As Integer, AktualnyZostatok As Decimal) As tOdpisRocnyMajetok
        Dim OdpisRocny As tOdpisRocnyMajetok = DajRocnyZaznam(Rok)

        If Rok < PocitatOdRoku Or OdpisRocny.ZamknutyDanovy = True Then Return OdpisRocny

        Dim OdpisZRocnehoAktualny As Decimal = 0

        ' Methods other than linear and accelerated leave the year's amount at zero.
        If AktualnyDanovyOdpis = eMajetokOdpis.Rovnomerný Then
            OdpisZRocnehoAktualny = DajSumuRocnehoOdpisuRovnomerneho(Pohyb, AktualnyZostatok, Rok, eOdpis.Daňový)
        ElseIf AktualnyDanovyOdpis = eMajetokOdpis.Zrýchlený Then
            OdpisZRocnehoAktualny = DajSumuRocnehoOdpisuZrychleneho(Pohyb, AktualnyZostatok, Rok, eOdpis.Daňový)
        End If

        ' A freeze books no tax depreciation in its own year; later years of the same projection
        ' are computed normally.
        If Pohyb.DruhPohybu.Typ = eTypPohybuMajetok.ZmrazenieRocnehoOdpisu And JeRokPohybu(Pohyb, Rok) Then OdpisZRocnehoAktualny = 0

        ' A missing previous record or a year-0 opening record both make this the first year, see
        ' JePrvyRok.
        Dim PredchadzajuciRocnyOdpis = OdpisRocny.PredchadzajuciOdpisDanovy
        Dim PociatocnyZostatok As Decimal
        Dim PociatocneOpravky As Decimal
        If JePrvyRok(PredchadzajuciRocnyOdpis) Then
            ' Also refreshes the full-year linear amount field read by the disposal pro-rating.
            ' Example: sum 12000 over 4 years gives 3000.
            RocnyOdpis = SumaPohybovDanova / GetDanovaDobaOdpisovania(Rok)
            ' First-year opening values: residual value and prior accumulated for a partly
            ' depreciated placement; values carried from the previous record for a later movement
            ' when the placement was partly depreciated; otherwise the whole sum with no
            ' accumulated depreciation.
            If Pohyb.JeZaradenieOdpisovaneho Then
                PociatocnyZostatok = Pohyb.ZostatkovaCena
                PociatocneOpravky = Pohyb.Ciastka - Pohyb.ZostatkovaCena
            Else
                If Zaradenie.JeZaradenieOdpisovaneho And Pohyb IsNot Zaradenie AndAlso PredchadzajuciRocnyOdpis IsNot Nothing Then
                    PociatocnyZostatok = PredchadzajuciRocnyOdpis.ZostatokDanovy
                    PociatocneOpravky = PredchadzajuciRocnyOdpis.OpravkyDanove
                Else
                    PociatocnyZostatok = SumaPohybovDanova
                    PociatocneOpravky = 0
                End If
            End If

            OdpisRocny.PociatocnyZostatokDanovy = PociatocnyZostatok
        Else
            RocnyOdpis = SumaPohybovDanova / GetDanovaDobaOdpisovania(Rok)
            PociatocnyZostatok = PredchadzajuciRocnyOdpis.ZostatokDanovy
            PociatocneOpravky = PredchadzajuciRocnyOdpis.OpravkyDanove
        End If

        ' The record collects the amounts of all movements dated in its year; it is cleared only
        ' by the reset or by VynulujZvysneRoky.
        If Pohyb.Datum.Year = Rok Then OdpisRocny.PohybyDanove += Pohyb.Ciastka

        ' Disposal correction restores the accumulated depreciation of the disposed share.
        ' Example: sum 10000 before disposing 2500, so the sum is 7500 and the share is
        ' -2500/10000; with 4000 accumulated the correction is (-2500 + 1000) * -1 = 1500, and the
        ' residual becomes 7500 - (4000 + amount + 1500 - 2500) = 4500 - amount.
        If JeRokVyradenia(Pohyb, Rok) Then
            OdpisRocny.VyradenieDanove += Pohyb.Ciastka
            OdpisRocny.KorekciaOpravkyVyradenieDanove += ((Pohyb.Ciastka + If(Pohyb.UplatnitDanOdpis, AlikvotnyRocnyOdpisDan, 0)) - ((Pohyb.Ciastka / (SumaPohybovDanova - Pohyb.Ciastka)) * PociatocneOpravky)) * -1
        End If

        OdpisRocny.PociatocnyZostatokDanovy = PociatocnyZostatok

        'Ak je suprava manualne menena vraciame manualny odpis
        If OdpisRocny.ManualnyDanovy Then OdpisZRocnehoAktualny = OdpisRocny.OdpisDanovy

        ' First-year unclaimed amount: with the accelerated method it is the full first-year
        ' amount of the placement minus what was booked, kept also in the field for later years.
        ' Example: 12000 with first-year coefficient 2 gives 6000; 1500 booked leaves 4500.
        ' Otherwise it is the full linear amount minus the booked amount, stored on the record
        ' only.
        If JePrvyRok(PredchadzajuciRocnyOdpis) Then
            If AktualnyUctovnyOdpis = eMajetokOdpis.Zrýchlený Then
                OdpisRocny.NeuplatnenyOdpisDanovy = (Zaradenie.Ciastka / AktualnaDanovaSkupina(Rok).ZrychlenePrvyRok) - OdpisZRocnehoAktualny
                NeuplatnenyOdpisDanovy = OdpisRocny.NeuplatnenyOdpisDanovy
            Else
                OdpisRocny.NeuplatnenyOdpisDanovy = AktualnyRocnyOdpisRovnomerny(eOdpis.Daňový, Rok) - OdpisZRocnehoAktualny
            End If
        End If

        AktualizujMesacneOdpisyDanove(OdpisRocny, Pohyb, Rok, OdpisRocny.OdpisDanovy, OdpisZRocnehoAktualny)

        ' Stored only after the monthly call so that call receives both the old and the new yearly
        ' amount.
        OdpisRocny.OdpisDanovy = OdpisZRocnehoAktualny

        ' In a disposal year with zero opening balance and no claim, the year's amount is not
        ' added to accumulated depreciation.
        If JeRokVyradenia(Pohyb, Rok) Then
            If PociatocnyZostatok = 0 AndAlso Pohyb.UplatnitDanOdpis = False Then OdpisZRocnehoAktualny = 0
        End If
        ' Accumulated = opening accumulated + year's amount + disposal correction + disposal
        ' amount, and the residual is the running sum minus that. Example: sum 12000, opening
        ' accumulated 3000, amount 3000 give 6000 accumulated and 6000 residual.
        OdpisRocny.OpravkyDanove = PociatocneOpravky + OdpisZRocnehoAktualny + OdpisRocny.KorekciaOpravkyVyradenieDanove + OdpisRocny.VyradenieDanove
        OdpisRocny.ZostatokDanovy = SumaPohybovDanova - OdpisRocny.OpravkyDanove
        OdpisyRocne.Add(OdpisRocny)

        Return OdpisRocny
    End Function

    ''' <summary>
    ''' The year-0 record holds the accumulated depreciation of a partly depreciated asset at
    ''' placement. Example: amount 10000 with residual 6000 gives 4000. JePrvyRok treats year 0 as
    ''' having no previous year.
    ''' </summary>
    Private Sub VytvorPociatocnyStavDanovy(pohyb As tPohybMajetok)
        Dim odpis As tOdpisRocnyMajetok = DajRocnyZaznam(0)
        odpis.ZostatokDanovy = pohyb.ZostatkovaCena
        odpis.OpravkyDanove = pohyb.Ciastka - pohyb.ZostatkovaCena
        odpis.OdpisDanovy = odpis.OpravkyDanove
    End Sub

    Private Sub AktualizujMesacneOdpisyDanove(oRocnyZaznam As tOdpisRocnyMajetok, pohyb As tPohybMajetok, Rok As Integer, StaraSumaRocnehoOdpisu As Decimal, SumaRocnehoOdpisu As Decimal)
    End Sub

    Private Sub NastavMesacneOpravkyZostatokDanove(ByRef oRocnyZaznam As tOdpisRocnyMajetok, pohyb As tPohybMajetok, Rok As Integer, ByRef oMesacnyZaznam As tOdpisMesacnyMajetok, i As Integer)
    End Sub

    ''' <summary>
    ''' Accelerated tax amount for a year. In the placement year it is the sum divided by the
    ''' first-year coefficient (the placement amount when the movement claims depreciation). In
    ''' later years it is twice the residual divided by the periods left, the further-years
    ''' coefficient minus years elapsed. Example: residual 8000 with 4 periods left gives 4000.
    ''' </summary>
    Private Function AktualnyRocnyDanovyOdpisZrychleny(pohyb As tPohybMajetok, Rok As Integer) As Decimal
        If Rok = Me.Zaradenie.Datum.Year Then
            Dim AktOdpis = SumaPohybovDanova / AktualnaDanovaSkupina(Rok).ZrychlenePrvyRok
            If pohyb.UplatnitDanOdpis Then AktOdpis = Me.Zaradenie.Ciastka / AktualnaDanovaSkupina(Rok).ZrychlenePrvyRok
            Return AktOdpis

        ElseIf Rok > pohyb.Datum.Year Then
            Dim PocetRokov = Rok - pohyb.Datum.Year
            Dim DobaOdpisovania As Decimal = AktualnaDanovaSkupina(Rok).ZrychleneDalsieRoky - PocetRokov
            Dim AktuZostatok As Decimal

            ' When no periods are left, the accelerated amounts booked from the year after
            ' placement up to the previous year are returned.
            If DobaOdpisovania = 0 Then
                Return SumaZrychlenychOdpisovBez1Roka(eOdpis.Daňový, Rok)
            Else
                'Dobu odpisovania sme vypocitali predpokladame ze nieje vyradeny

                If pohyb.Datum.Year = Me.Zaradenie.Datum.Year Then
                    AktuZostatok = SumaPohybovDanova - (SumaPohybovDanova / AktualnaDanovaSkupina(Rok).ZrychlenePrvyRok) - SumaZrychlenychOdpisovBez1Roka(eOdpis.Daňový, Rok)
                    If lVyvojarsky = True Then
                        Dim zvysok As Decimal = SumaPohybovDanova / AktualnaDanovaSkupina(Rok).ZrychlenePrvyRok
                        zvysok = DajZaokruhlenyOdpisRocny(zvysok, Rok, eOdpis.Daňový)
                        AktuZostatok = SumaPohybovDanova - zvysok - SumaZrychlenychOdpisovBez1Roka(eOdpis.Daňový, Rok)
                    End If
                Else
                    'Zostatok
                    Dim RocnyZostatokPre As tOdpisRocnyMajetok = (From o As tOdpisRocnyMajetok In OdpisyRocne Where o.Rok = Rok - 1).FirstOrDefault
                    ' An increase or decrease counts periods from the increased-price coefficient
                    ' and starts from the previous year's residual.
                    If pohyb.JeNavysenieZnizenie Then
                        DobaOdpisovania = AktualnaDanovaSkupina(Rok).ZrychleneZvysenaCena - PocetRokov
                        AktuZostatok = RocnyZostatokPre.ZostatokDanovy
                    ElseIf pohyb.JeVyradenie Then
                        PocetRokov = Rok - Me.Zaradenie.Datum.Year
                        DobaOdpisovania = AktualnaDanovaSkupina(Rok).ZrychleneDalsieRoky - PocetRokov
                        AktuZostatok = RocnyZostatokPre.ZostatokDanovy - NeuplatnenyOdpisDanovy
                        If Math.Round(AktuZostatok, 2) = 0 Then Return RocnyZostatokPre.ZostatokDanovy
                    End If
                End If

                If DobaOdpisovania = 0 Then Return 0
                Return (2 * AktuZostatok) / DobaOdpisovania

            End If

        ElseIf pohyb.JeNavysenieZnizenie And Rok = pohyb.Datum.Year Then
            Dim DobaOdpisovania As Decimal = AktualnaDanovaSkupina(Rok).ZrychleneZvysenaCena
            Dim RocnyZostatokPred = (From o As tOdpisRocnyMajetok In OdpisyRocne Where o.Rok = Rok - 1).FirstOrDefault
            Dim AktuZostatok As Decimal
            If Rok = pohyb.Datum.Year Then
                AktuZostatok = RocnyZostatokPred.ZostatokDanovy + pohyb.Ciastka
            End If
            Return (2 * AktuZostatok) / DobaOdpisovania

        ElseIf pohyb.JeVyradenie And Rok = pohyb.Datum.Year Then
            Dim PocetRokov = Rok - Me.Zaradenie.Datum.Year
            Dim DobaOdpisovania As Decimal = AktualnaDanovaSkupina(Rok).ZrychleneDalsieRoky - PocetRokov
            Dim pred = (From o As tOdpisRocnyMajetok In OdpisyRocne Where o.Rok = Rok - 1).FirstOrDefault
            If pred Is Nothing Then Throw New Exception(GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace + String.Format("Neexistuje odpis za predošlý rok ({0}), vypočítanie zostatku zlyhalo", Rok - 1))

            Dim KorekciaVyradenie = 0D
            KorekciaVyradenie = (pohyb.Ciastka - ((pohyb.Ciastka / (SumaPohybovDanova - pohyb.Ciastka)) * pred.OpravkyDanove)) * -1

            Dim AktuZostatok As Decimal
            If Not pohyb.UplatnitDanOdpis Then
                AktuZostatok = pred.ZostatokDanovy - NeuplatnenyOdpisDanovy - KorekciaVyradenie
            Else
                'ak je v roce vyradenia, tak  uplatnim aj neuplatneny z minuleho odpis
                AktuZostatok = (pred.ZostatokUctovny - If(Me.Pohyby.Cast(Of tPohybMajetok)().Where(Function(p) p.JeNavysenieZnizenie AndAlso Rok > p.Datum.Year).Count() = 0, NeuplatnenyOdpisDanovy, 0))
                AktuZostatok = (AktuZostatok * (pohyb.Datum.Month - 1)) / 12
            End If
            ' A negative residual or no periods left gives zero.
            If AktuZostatok < 0 Then
                Return 0
            Else
                AktuZostatok = If(DobaOdpisovania > 0, (2 * AktuZostatok) / DobaOdpisovania, 0)
                Return AktuZostatok
            End If
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Caps the full linear amount at the residual. Example: full 3000 with residual 1200 gives
    ''' 1200. A disposal carrying the negative marker gets zero.
    ''' </summary>
    Private Function DajSumuRocnehoOdpisuRovnomerneho(pohyb As tPohybMajetok, AktualnyZostatok As Decimal, Rok As Integer, TypOdpisu As eOdpis) As Decimal
        Dim Suma = DajSumuCelehoRocnehoOdpisuRovnomerneho(pohyb, Rok, TypOdpisu)
        If Suma > AktualnyZostatok Then Suma = AktualnyZostatok
        If pohyb.JeVyradenie And AktualnyZostatok < 0 Then Suma = 0
        Return Suma
    End Function

    ''' <summary>
    ''' Full linear amount before capping. In the placement year with pro-rated first-year setting
    ''' it covers only the months from placement to December. Example: 3000 a year, placed in
    ''' October, gives 3000 / 12 * 3 = 750.
    ''' </summary>
    Private Function DajSumuCelehoRocnehoOdpisuRovnomerneho(pohyb As tPohybMajetok, Rok As Integer, TypOdpisu As eOdpis) As Decimal
        Dim Suma As Decimal
        Dim Koeficient As Integer = 0
        'Nemusi byt v prvom roku celý odpis
        If TypOdpisu = eOdpis.Daňový Then
            If Rok = Me.Zaradenie.Datum.Year AndAlso AlikvotnyOdpis1rok(pohyb, TypOdpisu) Then
                Suma = (AktualnyRocnyOdpisRovnomerny(TypOdpisu, Rok) / 12) * PocetMesiacov()
                Koeficient = pohyb.Datum.Month - Me.Zaradenie.Datum.Month
            Else
                Koeficient = pohyb.Datum.Month - 1
                Suma = AktualnyRocnyOdpisRovnomerny(TypOdpisu, Rok)
            End If
            ' A disposal that claims tax depreciation adds the pro-rated amount for the disposed
            ' part: months before the disposal times the drop of the annual amount, over 12.
            ' Example: annual 3000 before and 2250 after, disposal in April, gives 3 * 750 / 12 =
            ' 187.5 before rounding.
            If JeRokVyradenia(pohyb, Rok) AndAlso pohyb.UplatnitDanOdpis = True Then
                If Rok = Zaradenie.Datum.Year Then
                    Koeficient = pohyb.Datum.Month - Me.Zaradenie.Datum.Month
                Else
                    Koeficient = pohyb.Datum.Month - 1
                End If

                AlikvotnyRocnyOdpisDan = Math.Max((Koeficient * (RocnyOdpis - AktualnyRocnyOdpisRovnomerny(TypOdpisu, Rok))) / 12, 0)
                Suma += AlikvotnyRocnyOdpisDan
            End If
        Else
            ' The accounting side pro-rates the placement year the same way, except for extension
            ' movements, which always use the full annual amount.
            If Rok = Me.Zaradenie.Datum.Year AndAlso AlikvotnyOdpis1rok(pohyb, TypOdpisu) AndAlso Not pohyb.DruhPohybu.Typ = eTypPohybuMajetok.PredlzenieOdpisovania Then
                Suma = (AktualnyRocnyOdpisRovnomerny(TypOdpisu, Rok) / 12) * PocetMesiacov()
            Else
                Suma = AktualnyRocnyOdpisRovnomerny(TypOdpisu, Rok)
            End If
        End If
        Suma = DajZaokruhlenyOdpisRocny(Suma, Rok, TypOdpisu)
        Return Suma
    End Function

    ''' <summary>
    ''' Caps the accelerated amount at the residual; a zero or negative full amount also becomes the
    ''' residual so the rest is written off. Disposals keep their own amount and get zero with the
    ''' negative marker.
    ''' </summary>
    Private Function DajSumuRocnehoOdpisuZrychleneho(pohyb As tPohybMajetok, AktualnyZostatok As Decimal, Rok As Integer, TypOdpisu As eOdpis) As Decimal
        Dim Suma = DajSumuCelehoRocnehoOdpisuZrychleneho(pohyb, Rok, TypOdpisu)
        If (Suma > AktualnyZostatok Or Suma <= 0) AndAlso Not pohyb.JeVyradenie Then Suma = AktualnyZostatok
        If pohyb.JeVyradenie And AktualnyZostatok < 0 Then Suma = 0

        Return Suma
    End Function

    ''' <summary>
    ''' Full accelerated amount before capping, rounded by type and stored in AlikvotnyRocnyOdpisDan
    ''' for the tax disposal correction. In the placement year, or for a movement dated in it, the
    ''' pro-rated setting reduces it to the months from placement, or with a claim to the months
    ''' between placement and the movement.
    ''' </summary>
    Private Function DajSumuCelehoRocnehoOdpisuZrychleneho(pohyb As tPohybMajetok, Rok As Integer, TypOdpisu As eOdpis) As Decimal
        Dim Suma As Decimal
        Dim OdpisZRocnehoAktualny As Decimal = AktualnyRocnyOdpisZrychleny(pohyb, Rok, TypOdpisu)
        Suma = OdpisZRocnehoAktualny

        If Rok = Me.Zaradenie.Datum.Year Or (Rok = pohyb.Datum.Year And pohyb.Datum.Year = Me.Zaradenie.Datum.Year) Then
            'Nemusi byt v prvom roku celý odpis
            If AlikvotnyOdpis1rok(pohyb, TypOdpisu) Then
                Suma = (OdpisZRocnehoAktualny / 12) * PocetMesiacov()
                If pohyb.UplatnitDanOdpis = True Then
                    Suma = ((OdpisZRocnehoAktualny * (pohyb.Datum.Month - Me.Zaradenie.Datum.Month)) / 12)
                End If
            End If
        Else
            If pohyb.JeNavysenieZnizenie And pohyb.Datum.Year > Me.Zaradenie.Datum.Year And Rok >= pohyb.Datum.Year Then
                Suma = OdpisZRocnehoAktualny
            End If
        End If

        Suma = DajZaokruhlenyOdpisRocny(Suma, Rok, TypOdpisu)
        AlikvotnyRocnyOdpisDan = Suma
        Return Suma
    End Function
#End Region
#Region "Projekcia uctovne"
    ''' <summary>
    ''' Projects the accounting side year by year like the tax side, but after the loop clears only
    ''' years after PoslednyUctovnyRok, which the monthly pass sets when the residual reaches zero.
    ''' </summary>
    Private Sub AktualizujRocneOdpisyUctovne(pohyb As tPohybMajetok)
        If pohyb.DruhPohybu.Typ = eTypPohybuMajetok.PredlzenieOdpisovania Then KorekciaZostavajucichMesiacov = pohyb.KorekciaZostavajucichMesiacov
        Dim Rok As Integer = pohyb.Datum.Year
        Dim RocnyOdpis = (From o As tOdpisRocnyMajetok In OdpisyRocne Where o.Rok = Rok).FirstOrDefault
        Dim AktualnyZostatok As Decimal = DajAktualnyZostatokUctovny(pohyb, RocnyOdpis)

        ' The rounded residual ends the loop once less than half a cent remains.
        Do While Math.Round(AktualnyZostatok, 2) > 0 Or JeRokVyradenia(pohyb, Rok)
            RocnyOdpis = AktualizujRocnyOdpisUctovny(pohyb, Rok, AktualnyZostatok)
            AktualnyZostatok = If(AktualnyZostatok < 0, 0, RocnyOdpis.ZostatokUctovny)
            Rok += 1
            If Rok - pohyb.Datum.Year > 100 Then Exit Do
        Loop

        VynulujZvysneRoky(Rok, eOdpis.Účtovný)
    End Sub

    ''' <summary>
    ''' Starting accounting residual: the running sum, or for a full recalculation with an existing
    ''' year record its opening balance plus the year's movements plus this movement (a disposal
    ''' without its amount). Example: opening 5000, movements 1000 and an increase of 2000 give
    ''' 8000.
    ''' </summary>
    Private Function DajAktualnyZostatokUctovny(pohyb As tPohybMajetok, oRocnyOdpis As tOdpisRocnyMajetok) As Decimal
        Dim AktualnyZostatok As Decimal = SumaPohybovUctovna
        If oRocnyOdpis IsNot Nothing And PocitatOdRoku = 0 Then
            AktualnyZostatok = oRocnyOdpis.PociatocnyZostatokUctovny + oRocnyOdpis.PohybyUctovne + pohyb.CiastkaUctovna
            If pohyb.JeVyradenie Then AktualnyZostatok = oRocnyOdpis.PociatocnyZostatokUctovny + oRocnyOdpis.PohybyUctovne
        End If

        If pohyb.JeZaradenieOdpisovaneho Then
            AktualnyZostatok = pohyb.ZostatkovaCenaUctovna
            VytvorPociatocneStavyUctovne(pohyb)
        End If

        Dim MesacnyOdpis = (From o As tOdpisMesacnyMajetok In OdpisyMesacne Where o.Rok = pohyb.Datum.Year And o.Mesiac = pohyb.Datum.Month).FirstOrDefault
        ' An extension after a month with zero depreciation restarts from the previous month's
        ' residual when positive, otherwise from this month's amount plus residual.
        If MesacnyOdpis IsNot Nothing AndAlso MesacnyOdpis.PredchadzajuciOdpis IsNot Nothing AndAlso MesacnyOdpis.PredchadzajuciOdpis.OdpisUctovny = 0 AndAlso
            pohyb.DruhPohybu.Typ = eTypPohybuMajetok.PredlzenieOdpisovania Then
            If MesacnyOdpis.PredchadzajuciOdpis.ZostatokUctovny > 0 Then
                AktualnyZostatok = MesacnyOdpis.PredchadzajuciOdpis.ZostatokUctovny
            Else
                AktualnyZostatok = MesacnyOdpis.OdpisUctovny + MesacnyOdpis.ZostatokUctovny
            End If
        End If
        Return AktualnyZostatok
    End Function

    ''' <summary>
    ''' Computes one accounting year: the capped amount and the uncapped one let the monthly pass
    ''' tell a shortened final year from a full one. In developer mode the uncapped accelerated
    ''' amount is skipped when the capped amount equals the residual. Monthly records then drive the
    ''' year's totals through NastavRocneUctovneOdpisy.
    ''' </summary>
    Private Function AktualizujRocnyOdpisUctovny(Pohyb As tPohybMajetok, Rok As Integer, AktualnyZostatok As Decimal) As tOdpisRocnyMajetok
        Dim OdpisRocny As tOdpisRocnyMajetok = DajRocnyZaznam(Rok)
        Dim PredchadzajuciRocnyOdpis As tOdpisRocnyMajetok
        Dim OdpisZRocnehoAktualny As Decimal = 0
        Dim OdpisZRocnehoNekrateny As Decimal = 0

        If Rok < PocitatOdRoku Then Return OdpisRocny

        PredchadzajuciRocnyOdpis = OdpisRocny.PredchadzajuciOdpisUctovny
        Dim PociatocnyZostatok As Decimal
        If AktualnyUctovnyOdpis = eMajetokOdpis.Rovnomerný Then
            OdpisZRocnehoAktualny = DajSumuRocnehoOdpisuRovnomerneho(Pohyb, AktualnyZostatok, Rok, eOdpis.Účtovný)
            OdpisZRocnehoNekrateny = DajSumuCelehoRocnehoOdpisuRovnomerneho(Pohyb, Rok, eOdpis.Účtovný)
        ElseIf AktualnyUctovnyOdpis = eMajetokOdpis.Zrýchlený Then
            OdpisZRocnehoAktualny = DajSumuRocnehoOdpisuZrychleneho(Pohyb, AktualnyZostatok, Rok, eOdpis.Účtovný)
            If Not lVyvojarsky OrElse AktualnyZostatok <> OdpisZRocnehoAktualny Then
                OdpisZRocnehoNekrateny = DajSumuCelehoRocnehoOdpisuZrychleneho(Pohyb, Rok, eOdpis.Účtovný)
            End If
        End If

        If JePrvyRok(PredchadzajuciRocnyOdpis) Then
            If Pohyb.JeZaradenieOdpisovaneho Then
                PociatocnyZostatok = Pohyb.ZostatkovaCenaUctovna
            Else
                PociatocnyZostatok = SumaPohybovUctovna
            End If
            ' For the linear method the first year's unclaimed amount is the full annual amount
            ' minus the capped amount.
            If AktualnyUctovnyOdpis = eMajetokOdpis.Rovnomerný Then OdpisRocny.NeuplatnenyOdpisUctovny = AktualnyRocnyOdpisRovnomerny(eOdpis.Účtovný, Rok) - OdpisZRocnehoAktualny
        Else
            PociatocnyZostatok = PredchadzajuciRocnyOdpis.ZostatokUctovny
        End If
        OdpisRocny.PociatocnyZostatokUctovny = PociatocnyZostatok

        AktualizujMesacneOdpisyUctovne(OdpisRocny, Pohyb, Rok, OdpisRocny.OdpisUctovny, OdpisZRocnehoAktualny, OdpisZRocnehoNekrateny)

        ' For accelerated pro-rated placement the unclaimed amount is taken after the monthly pass
        ' because it uses the yearly amount that pass booked. Example: 12000 with coefficient 2
        ' gives 6000; 1500 booked leaves 4500.
        If JePrvyRok(PredchadzajuciRocnyOdpis) AndAlso AktualnyUctovnyOdpis = eMajetokOdpis.Zrýchlený AndAlso
            (Pohyb.UctovnyOdpis1rok = eMajetokOdpis1rok.Alikvotne And Zaradenie.UctovnyOdpis1rok = eMajetokOdpis1rok.Alikvotne) Then
            OdpisRocny.NeuplatnenyOdpisUctovny = (Zaradenie.CiastkaUctovna / AktualnaUctovnaSkupina(Rok).ZrychlenePrvyRok) - OdpisRocny.OdpisUctovny
            If lVyvojarsky Then
                Dim zvysok As Decimal = Zaradenie.CiastkaUctovna / AktualnaUctovnaSkupina(Rok).ZrychlenePrvyRok
                zvysok = DajZaokruhlenyOdpisRocny(zvysok, Rok, eOdpis.Účtovný)
                OdpisRocny.NeuplatnenyOdpisUctovny = zvysok - OdpisRocny.OdpisUctovny
            End If
            NeuplatnenyOdpisUctovny = OdpisRocny.NeuplatnenyOdpisUctovny
        End If

        ' Movements are added to the year's movement total only for later, non-disposal movements
        ' in their own year.
        If Not JePrvyRok(PredchadzajuciRocnyOdpis) And Rok = Pohyb.Datum.Year And Not JeRokVyradenia(Pohyb, Rok) Then
            OdpisRocny.PohybyUctovne += Pohyb.CiastkaUctovna
        End If

        OdpisyRocne.Add(OdpisRocny)
        Return OdpisRocny
    End Function

    ''' <summary>
    ''' Spreads a yearly accounting amount over the months of the year, either overwriting each
    ''' unlocked month or adding a per-month difference. It stops at the month where the residual
    ''' reaches zero and then rebuilds the year's totals from the monthly records.
    ''' </summary>
    Private Sub AktualizujMesacneOdpisyUctovne(oRocnyZaznam As tOdpisRocnyMajetok, pohyb As tPohybMajetok, Rok As Integer, StaryRocnyOdpis As Decimal, RocnyOdpis As Decimal, RocnyOdpisNekrateny As Decimal)
        Dim oMesacnyZaznam As tOdpisMesacnyMajetok = Nothing
        Dim Mesiac As Integer = 1
        Dim MesacnyOdpis As Decimal = 0
        Dim MesacnyRozdiel As Decimal = 0
        Dim RozdielRocny As Decimal = Math.Round(RocnyOdpis - StaryRocnyOdpis, 2)
        Dim RozdielNekrateny As Decimal = Math.Round(RocnyOdpisNekrateny - StaryRocnyOdpis, 2)

        ' When the yearly amount did not change and the movement is not an extension, method
        ' change or provision cancellation, only the movement's month is recomputed; a disposal is
        ' handled this way only after full depreciation. The sub returns here if the record
        ' fetched last is unlocked.
        If RozdielRocny = 0 And pohyb.DruhPohybu.Typ <> eTypPohybuMajetok.PredlzenieOdpisovania And
            pohyb.DruhPohybu.Typ <> eTypPohybuMajetok.ZmenaSposobuOdpisovania And
            pohyb.DruhPohybu.Typ <> eTypPohybuMajetok.ZrusenieOpravnejPolozky Then
            If pohyb.JeVyradenie Then
                oMesacnyZaznam = DajMesacnyZaznam(oRocnyZaznam.Rok, pohyb.Datum.Month)
                If JeMesiacVyradeniaPoOdpisani(pohyb, oMesacnyZaznam) And Odomknuty(oMesacnyZaznam) Then
                    NastavMesacneOpravkyZostatokUctovne(oRocnyZaznam, pohyb, Rok, oMesacnyZaznam, pohyb.Datum.Month, True)
                    NastavRocneUctovneOdpisy(oRocnyZaznam, Rok, oMesacnyZaznam)
                    PoslednyUctovnyRok = Rok
                    PoslednyUctovnyMesiac = pohyb.Datum.Month
                End If
            Else
                oMesacnyZaznam = DajMesacnyZaznam(oRocnyZaznam.Rok, pohyb.Datum.Month)
                If Odomknuty(oMesacnyZaznam) Then
                    oMesacnyZaznam = DajMesacnyZaznam(oRocnyZaznam.Rok, Mesiac)
                    If Odomknuty(oMesacnyZaznam) Then
                        NastavMesacneOpravkyZostatokUctovne(oRocnyZaznam, pohyb, Rok, oMesacnyZaznam, pohyb.Datum.Month, True)
                        NastavRocneUctovneOdpisy(oRocnyZaznam, Rok, oMesacnyZaznam)
                        PoslednyUctovnyRok = Rok
                        PoslednyUctovnyMesiac = pohyb.Datum.Month
                    End If
                End If
            End If
            If Odomknuty(oMesacnyZaznam) Then Return
        End If

        Dim PripocitatRozdiel As Boolean = False
        Dim predlzenieSprava As Boolean
        Dim PocetMesiacovOdpisu As Integer
        Dim MesacnyNekrateny As Decimal

        ' When the amount was not capped: a pro-rated movement after a full-amount placement adds
        ' the difference spread over 12, other first-year movements spread over the months from
        ' placement, later years over 12.
        If RocnyOdpis = RocnyOdpisNekrateny Then
            If JePrvyRok(oRocnyZaznam.PredchadzajuciOdpisUctovny) And Not pohyb.JeZaradenie Then
                If AktualnyUctovnyOdpis = eMajetokOdpis.Rovnomerný And Zaradenie.UctovnyOdpis1rok = eMajetokOdpis1rok.Plnou_čiastkou And pohyb.UctovnyOdpis1rok = eMajetokOdpis1rok.Alikvotne Then
                    MesacnyRozdiel = RozdielRocny / 12
                    MesacnyOdpis = RocnyOdpis / 12
                    PripocitatRozdiel = True
                Else
                    MesacnyRozdiel = RozdielRocny / PocetMesiacov()
                    MesacnyOdpis = RocnyOdpis / PocetMesiacov()
                End If
            Else
                MesacnyRozdiel = RozdielRocny / 12
                MesacnyOdpis = RocnyOdpis / 12
            End If
            ' In the movement's own year the loop starts at its month; a placement or full-amount
            ' first year spreads over the remaining months and adds. Example: yearly increase 1200
            ' in July gives 1200 / 6 = 200 added to July through December.
            If oRocnyZaznam.Rok = pohyb.Datum.Year Then
                Mesiac = pohyb.Datum.Month
                If pohyb.JeZaradenie Or pohyb.UctovnyOdpis1rok = eMajetokOdpis1rok.Plnou_čiastkou Then
                    MesacnyRozdiel = RozdielRocny / (13 - Mesiac)
                    MesacnyOdpis = RocnyOdpis / (13 - Mesiac)
                    PripocitatRozdiel = True
                End If
            End If
        Else
            ' When capped, the accelerated method spreads only when the year has an amount and the
            ' uncapped amount rounds to zero: over 12 months, or over the months before placement
            ' for pro-rated placement; otherwise the months get zero.
            If AktualnyUctovnyOdpis = eMajetokOdpis.Zrýchlený Then
                If RocnyOdpis > 0 And Math.Round(RocnyOdpisNekrateny, 1) = 0 Then
                    PocetMesiacovOdpisu = 12
                    If Zaradenie.UctovnyOdpis1rok = eMajetokOdpis1rok.Alikvotne Then PocetMesiacovOdpisu = Zaradenie.Datum.Month - 1
                    MesacnyRozdiel = RocnyOdpis / PocetMesiacovOdpisu
                    MesacnyOdpis = RocnyOdpis / PocetMesiacovOdpisu
                End If
            Else
                ' For the linear method with the switch on, the movement's year adds the
                ' difference over the remaining months, and other years use the uncapped monthly
                ' amount capped by the yearly amount.
                If PrepocetMano_27_8_2023 Then
                    If oRocnyZaznam.Rok = pohyb.Datum.Year Then
                        Mesiac = pohyb.Datum.Month
                        MesacnyRozdiel = RozdielRocny / (13 - Mesiac)
                        MesacnyOdpis = RocnyOdpis / (13 - Mesiac)
                        PripocitatRozdiel = True
                    Else
                        MesacnyNekrateny = RocnyOdpisNekrateny / 12
                        If MesacnyNekrateny > RocnyOdpis Then
                            MesacnyOdpis = RocnyOdpis
                        Else
                            MesacnyOdpis = MesacnyNekrateny
                        End If
                        PripocitatRozdiel = False
                    End If
                Else
                    ' Otherwise the uncapped amount over 12 is written to each month and the loop
                    ' cuts it off at zero residual. Example: uncapped 3000 with residual 700 gives
                    ' 250 in January and February and 200 in March.
                    MesacnyRozdiel = RozdielNekrateny / 12
                    MesacnyOdpis = RocnyOdpisNekrateny / 12
                End If
            End If
        End If

        predlzenieSprava = PohybPoPredlzeni(pohyb)
        Dim odpisPohyb As tOdpisMesacnyMajetok
        Dim PocetRestMesiacov As Integer
        ' Extensions, and movements after one, spread the remaining residual evenly over the
        ' months left plus the extension months. Finalization runs first so Polozka and the record
        ' count are current. Example: 60 records, movement month at position 40, 12 extension
        ' months give 21 + 12 = 33; a residual of 3300 gives 100 a month.
        If pohyb.DruhPohybu.Typ = eTypPohybuMajetok.PredlzenieOdpisovania Or predlzenieSprava Then
            If oRocnyZaznam.Rok = pohyb.Datum.Year Then
                FinalizaciaMesacnychOdpisov()
                Mesiac = pohyb.Datum.Month
                odpisPohyb = DajMesacnyZaznam(oRocnyZaznam.Rok, Mesiac)
                PocetRestMesiacov = (Me.OdpisyMesacne.Count - (odpisPohyb.Polozka - 1)) + pohyb.PocetMesiacovPredlzeniaUct
                If pohyb.DruhPohybu.Typ = eTypPohybuMajetok.PredlzenieOdpisovania Then
                    OcakavanyPocetMesiacovPoPredlzeni = Me.OdpisyMesacne.Count + pohyb.PocetMesiacovPredlzeniaUct
                End If
                If odpisPohyb.PredchadzajuciOdpis Is Nothing OrElse odpisPohyb.PredchadzajuciOdpis.ZostatokUctovny = 0 Then
                    MesacnyOdpis = (odpisPohyb.ZostatokUctovny + odpisPohyb.OdpisUctovny) / PocetRestMesiacov
                    PredlzenyMesacnyOdpis = MesacnyOdpis
                Else
                    If predlzenieSprava Then
                        PocetRestMesiacov += KorekciaZostavajucichMesiacov
                        If pohyb.JeVyradenie Then
                            MesacnyOdpis = (SumaPohybovUctovna - (odpisPohyb.PredchadzajuciOdpis.OpravkyUctovne + odpisPohyb.PohybyUctovne + pohyb.CiastkaUctovna +
                                DajKorekciuVyradenia(pohyb, odpisPohyb.PredchadzajuciOdpis.OpravkyUctovne))) / PocetRestMesiacov
                        Else
                            MesacnyOdpis = (odpisPohyb.PredchadzajuciOdpis.ZostatokUctovny + odpisPohyb.PohybyUctovne - odpisPohyb.KorekciaOpravkyVyradenieUctovne + pohyb.CiastkaUctovna) / PocetRestMesiacov
                        End If
                    Else
                        MesacnyOdpis = (odpisPohyb.PredchadzajuciOdpis.ZostatokUctovny + odpisPohyb.PohybyUctovne) / PocetRestMesiacov
                    End If
                    PredlzenyMesacnyOdpis = MesacnyOdpis
                End If
            ElseIf oRocnyZaznam.Rok > pohyb.Datum.Year Then
                MesacnyOdpis = PredlzenyMesacnyOdpis
            End If
        End If

        ' Default so the yearly totals cover the whole year unless the loop stops at zero
        ' residual.
        PoslednyUctovnyMesiac = 12
        For i As Integer = Mesiac To 12
            oMesacnyZaznam = DajMesacnyZaznam(oRocnyZaznam.Rok, i)
            ' Manual, locked and booked months keep their amount; all months are still rounded and
            ' recomputed so later months build on them.
            If Odomknuty(oMesacnyZaznam) Then
                ' After a price increase on a fully depreciated asset, the gap months since the
                ' last depreciation are filled first.
                If i = Mesiac AndAlso ZvysenieCenyPoOdpisani(pohyb, oMesacnyZaznam) Then DoplnChybajuceNuloveMesiace(oMesacnyZaznam)
                If PripocitatRozdiel Then
                    oMesacnyZaznam.OdpisUctovny += MesacnyRozdiel
                Else
                    oMesacnyZaznam.OdpisUctovny = MesacnyOdpis
                End If
            End If
            ' Keeps the unrounded amount so NastavRocneUctovneOdpisy can move the rounding
            ' difference into the last month.
            oMesacnyZaznam.OdpisUctovnyNezaok = oMesacnyZaznam.OdpisUctovny
            oMesacnyZaznam.OdpisUctovny = DajZaokruhlenyOdpisMesacny(oMesacnyZaznam.OdpisUctovny)
            NastavMesacneOpravkyZostatokUctovne(oRocnyZaznam, pohyb, Rok, oMesacnyZaznam, i, True)
            ' A zero or negative residual is absorbed into the month's amount so the residual ends
            ' at zero; the month is recomputed without adding the movement again and marked as the
            ' last accounting month.
            If Not (Math.Round(oMesacnyZaznam.ZostatokUctovny, 2) > 0) Then
                If Odomknuty(oMesacnyZaznam) Then
                    oMesacnyZaznam.OdpisUctovny += oMesacnyZaznam.ZostatokUctovny
                    oMesacnyZaznam.OdpisUctovnyNezaok = oMesacnyZaznam.OdpisUctovny
                    NastavMesacneOpravkyZostatokUctovne(oRocnyZaznam, pohyb, Rok, oMesacnyZaznam, i, False)
                End If
                PoslednyUctovnyRok = Rok
                PoslednyUctovnyMesiac = i
                Exit For
            End If
        Next
        NastavRocneUctovneOdpisy(oRocnyZaznam, Rok, oMesacnyZaznam)
    End Sub

    ''' <summary>
    ''' Recomputes accumulated depreciation and residual of one month from the previous month.
    ''' Locked or booked months are left as they are. pripocitatPohyby False is used on the second
    ''' pass of a month so its movement is not counted again.
    ''' </summary>
    Private Sub NastavMesacneOpravkyZostatokUctovne(ByRef oRocnyZaznam As tOdpisRocnyMajetok, pohyb As tPohybMajetok, Rok As Integer, ByRef oMesacnyZaznam As tOdpisMesacnyMajetok, i As Integer, Optional pripocitatPohyby As Boolean = True)
        If oMesacnyZaznam.ZamknutyUctovny Or oMesacnyZaznam.Zauct Then Return

        Dim ZakladBezPro As Decimal
        Dim OpravkyPred As Decimal = 0
        Dim PredchadzajuciMesiac As tOdpisMesacnyMajetok = oMesacnyZaznam.PredchadzajuciOdpis

        ' First month bases: residual value for a partly depreciated placement, the placement's
        ' residual for an extension, otherwise the running sum with any previous accumulated.
        If JePrvyMesiac(PredchadzajuciMesiac) Then
            If pohyb.JeZaradenieOdpisovaneho Then
                ZakladBezPro = pohyb.ZostatkovaCenaUctovna
                OpravkyPred = pohyb.CiastkaUctovna - pohyb.ZostatkovaCenaUctovna
            ElseIf pohyb.DruhPohybu.Typ = eTypPohybuMajetok.PredlzenieOdpisovania Then
                ZakladBezPro = Me.Zaradenie.ZostatkovaCenaUctovna
                OpravkyPred = Me.Zaradenie.CiastkaUctovna - Me.Zaradenie.ZostatkovaCenaUctovna
            ElseIf oMesacnyZaznam IsNot Nothing Then
                ZakladBezPro = SumaPohybovUctovna
                If PredchadzajuciMesiac IsNot Nothing Then OpravkyPred = PredchadzajuciMesiac.OpravkyUctovne
            Else
                ZakladBezPro = SumaPohybovUctovna
                OpravkyPred = 0
            End If
        Else
            ' An extension following a zero month starts only from the month's movements;
            ' otherwise the previous residual plus the month's movements.
            If pohyb.DruhPohybu.Typ = eTypPohybuMajetok.PredlzenieOdpisovania And PredchadzajuciMesiac.OdpisUctovny = 0 Then
                ZakladBezPro = oMesacnyZaznam.PohybyUctovne
            Else
                ZakladBezPro = PredchadzajuciMesiac.ZostatokUctovny + oMesacnyZaznam.PohybyUctovne
            End If
            OpravkyPred = PredchadzajuciMesiac.OpravkyUctovne
        End If

        ' Disposal month records the disposal amount and correction; with 4000 accumulated before
        ' and 2500 of 10000 disposed, the correction is 1500 and accumulated becomes 4000 + amount
        ' + 1500 - 2500.
        If JeMesiacVyradenia(pohyb, Rok, i) Then
            oMesacnyZaznam.VyradenieUctovne = pohyb.CiastkaUctovna
            oMesacnyZaznam.KorekciaOpravkyVyradenieUctovne = DajKorekciuVyradenia(pohyb, OpravkyPred)
            oMesacnyZaznam.OpravkyUctovne = OpravkyPred + oMesacnyZaznam.OdpisUctovny + oMesacnyZaznam.KorekciaOpravkyVyradenieUctovne + pohyb.CiastkaUctovna
        Else
            oMesacnyZaznam.OpravkyUctovne = OpravkyPred + oMesacnyZaznam.OdpisUctovny + oMesacnyZaznam.KorekciaOpravkyVyradenieUctovne
            ' Cancelling a provision lowers accumulated depreciation by the movement amount in its
            ' month.
            If pohyb.DruhPohybu.Typ = eTypPohybuMajetok.ZrusenieOpravnejPolozky And JeMesiacPohybu(pohyb, oMesacnyZaznam.Rok, oMesacnyZaznam.Mesiac) Then
                oMesacnyZaznam.OpravkyUctovne += pohyb.CiastkaUctovna * -1
            End If
        End If

        ' The disposal correction lowers the residual only after the first month. Example:
        ' previous residual 6000 and correction 1500 leave 4500 minus the month's amount.
        If JePrvyMesiac(PredchadzajuciMesiac) Then
            oMesacnyZaznam.ZostatokUctovny = ZakladBezPro - oMesacnyZaznam.OdpisUctovny
        Else
            oMesacnyZaznam.ZostatokUctovny = ZakladBezPro - oMesacnyZaznam.OdpisUctovny - oMesacnyZaznam.KorekciaOpravkyVyradenieUctovne
        End If

        ' In the movement's own month the amount is added to the residual (unless manual) and to
        ' the month's movements; with the switch on, both happen only when pripocitatPohyby is
        ' True, and a second pass picks the amount up through PohybyUctovne in the base instead.
        If Not JePrvyMesiac(PredchadzajuciMesiac) And Rok = pohyb.Datum.Year And i = pohyb.Datum.Month And Not JeMesiacVyradenia(pohyb, Rok, i) Then
            If PrepocetMano_27_8_2023 Then
                If Not oMesacnyZaznam.ManualnyUctovny And pripocitatPohyby Then oMesacnyZaznam.ZostatokUctovny += pohyb.CiastkaUctovna
                If pripocitatPohyby Then oMesacnyZaznam.PohybyUctovne += pohyb.CiastkaUctovna
            Else
                If Not oMesacnyZaznam.ManualnyUctovny Then oMesacnyZaznam.ZostatokUctovny += pohyb.CiastkaUctovna
                oMesacnyZaznam.PohybyUctovne = pohyb.CiastkaUctovna
            End If
        End If

        ' A small remaining balance within the global range is written off in this month. Example:
        ' range 0 to 1 and residual 0.40 add 0.40 to the amount and leave 0.
        Dim ZostatokOd As Decimal = Me.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalPu.ZostatokOd
        Dim ZostatokDo As Decimal = Me.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalPu.ZostatokDo
        If oMesacnyZaznam.ZostatokUctovny >= ZostatokOd AndAlso oMesacnyZaznam.ZostatokUctovny <= ZostatokDo AndAlso oMesacnyZaznam.ZostatokUctovny <> 0 Then
            oMesacnyZaznam.OdpisUctovny += oMesacnyZaznam.ZostatokUctovny
            oMesacnyZaznam.ZostatokUctovny = 0
        End If
    End Sub

    ''' <summary>
    ''' Accounting disposal correction, same formula as the tax one and rounded to cents. The
    ''' running sum already includes the disposal, so sum minus amount is the value before it.
    ''' </summary>
    Private Function DajKorekciuVyradenia(pohyb As tPohybMajetok, OpravkyPred As Decimal) As Decimal
        Return DajZaokruhlenyOdpisMesacny((pohyb.CiastkaUctovna - ((pohyb.CiastkaUctovna / (SumaPohybovUctovna - pohyb.CiastkaUctovna)) * OpravkyPred)) * -1)
    End Function

    ''' <summary>
    ''' Year-0 and month 0/0 records hold the opening state of a partly depreciated asset;
    ''' JePrvyMesiac and JePrvyRok treat them as "no previous period".
    ''' </summary>
    Private Sub VytvorPociatocneStavyUctovne(pohyb As tPohybMajetok)
        Dim odpis As tOdpisRocnyMajetok = DajRocnyZaznam(0)
        odpis.ZostatokUctovny = pohyb.ZostatkovaCenaUctovna
        odpis.OpravkyUctovne = pohyb.CiastkaUctovna - pohyb.ZostatkovaCenaUctovna
        odpis.OdpisUctovny = odpis.OpravkyUctovne
        Dim odpisMesacny As tOdpisMesacnyMajetok = DajMesacnyZaznam(0, 0)
        odpisMesacny.ZostatokUctovny = odpis.ZostatokUctovny
        odpisMesacny.OpravkyUctovne = odpis.OpravkyUctovne
        odpisMesacny.OdpisUctovny = odpis.OdpisUctovny
    End Sub

    ''' <summary>
    ''' Builds the year's totals from its months up to PoslednyUctovnyMesiac. When rounded monthly
    ''' amounts differ from their unrounded sum, the difference goes into the last month. Example:
    ''' twelve months of 83.33 from 1000 give 999.96, so the last month becomes 83.37.
    ''' </summary>
    Private Sub NastavRocneUctovneOdpisy(ByRef oRocnyZaznam As tOdpisRocnyMajetok, Rok As Integer, oMesacnyZaznam As tOdpisMesacnyMajetok)
        oRocnyZaznam.KorekciaOpravkyVyradenieUctovne = OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)().Where(Function(o) o.Rok = Rok And o.Mesiac <= PoslednyUctovnyMesiac).Sum(Function(x) x.KorekciaOpravkyVyradenieUctovne)
        oRocnyZaznam.VyradenieUctovne = OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)().Where(Function(o) o.Rok = Rok And o.Mesiac <= PoslednyUctovnyMesiac).Sum(Function(x) x.VyradenieUctovne)
        Dim SumaOdpisov As Decimal = OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)().Where(Function(o) o.Rok = Rok And o.Mesiac <= PoslednyUctovnyMesiac).Sum(Function(x) x.OdpisUctovny)
        Dim SumaOdpisovNezaok As Decimal = OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)().Where(Function(o) o.Rok = Rok And o.Mesiac <= PoslednyUctovnyMesiac).Sum(Function(x) x.OdpisUctovnyNezaok)
        Dim Rozdiel As Decimal
        Dim OdpisRocnyUctovny As Decimal = SumaOdpisov

        If SumaOdpisov <> SumaOdpisovNezaok And oMesacnyZaznam.ZostatokUctovny > 0 Then
            If Not oMesacnyZaznam.ManualnyUctovny And Not oMesacnyZaznam.ZamknutyUctovny Then
                Rozdiel = SumaOdpisov - SumaOdpisovNezaok
                oMesacnyZaznam.OdpisUctovny -= Rozdiel
                oMesacnyZaznam.OpravkyUctovne -= Rozdiel
                oMesacnyZaznam.ZostatokUctovny += Rozdiel
                OdpisRocnyUctovny = SumaOdpisovNezaok
            End If
        End If

        oRocnyZaznam.OpravkyUctovne = oMesacnyZaznam.OpravkyUctovne
        oRocnyZaznam.ZostatokUctovny = oMesacnyZaznam.ZostatokUctovny
        oRocnyZaznam.OdpisUctovny = OdpisRocnyUctovny

        ' Then the yearly amount is rounded by the accounting setting and the difference also
        ' moves into the last month. Example: 999.6 rounded to whole units is 1000, so the month
        ' gains 0.4.
        If oRocnyZaznam.ZostatokUctovny > 0 And Not oRocnyZaznam.ZamknutyUctovny Then
            If Not oMesacnyZaznam.ManualnyUctovny And Not oMesacnyZaznam.ZamknutyUctovny Then
                oRocnyZaznam.OdpisUctovny = DajZaokruhlenyOdpisRocny(OdpisRocnyUctovny, Rok, eOdpis.Účtovný)
                Dim RozdielZaokruhlenia As Decimal = OdpisRocnyUctovny - oRocnyZaznam.OdpisUctovny
                oRocnyZaznam.OpravkyUctovne = oMesacnyZaznam.OpravkyUctovne - RozdielZaokruhlenia
                oRocnyZaznam.ZostatokUctovny = oMesacnyZaznam.ZostatokUctovny + RozdielZaokruhlenia
                oMesacnyZaznam.OdpisUctovny -= RozdielZaokruhlenia
                oMesacnyZaznam.OpravkyUctovne -= RozdielZaokruhlenia
                oMesacnyZaznam.ZostatokUctovny += RozdielZaokruhlenia
            End If
        End If
    End Sub

    ''' <summary>
    ''' Accelerated accounting amount, parallel to the tax version. In the placement year it is the
    ''' sum over the first-year coefficient. Later years use twice the previous residual less the
    ''' unclaimed amount over the periods left, and write off the previous residual when none are
    ''' left.
    ''' </summary>
    Private Function AktualnyRocnyUctovnyOdpisZrychleny(pohyb As tPohybMajetok, Rok As Integer) As Decimal
        Dim AktuZostatok As Decimal = 0
        Dim Odpis As Decimal
        Dim PocetRokov As Integer = Rok - pohyb.Datum.Year
        Dim DobaOdpisovania As Decimal

        If Rok = Me.Zaradenie.Datum.Year Then
            Odpis = SumaPohybovUctovna / AktualnaUctovnaSkupina(Rok).ZrychlenePrvyRok
        Else
            If pohyb.Datum.Year = Me.Zaradenie.Datum.Year Then
                DobaOdpisovania = AktualnaUctovnaSkupina(Rok).ZrychleneDalsieRoky - PocetRokov
                If DobaOdpisovania = 0 Then
                    Odpis = SumaZrychlenychOdpisovBez1Roka(eOdpis.Účtovný, Rok)
                Else
                    Dim RocnyZostatokPred = (From o As tOdpisRocnyMajetok In OdpisyRocne Where o.Rok = Rok - 1).FirstOrDefault
                    AktuZostatok = RocnyZostatokPred.ZostatokUctovny - NeuplatnenyOdpisUctovny
                    Odpis = (2 * AktuZostatok) / DobaOdpisovania
                End If

            ElseIf Rok > pohyb.Datum.Year Then
                If pohyb.JeNavysenieZnizenie Then
                    DobaOdpisovania = AktualnaUctovnaSkupina(Rok).ZrychleneZvysenaCena - PocetRokov
                Else
                    DobaOdpisovania = AktualnaUctovnaSkupina(Rok).ZrychleneDalsieRoky - PocetRokov
                End If
                Dim RocnyZostatokPred = (From o As tOdpisRocnyMajetok In OdpisyRocne Where o.Rok = Rok - 1).FirstOrDefault
                If pohyb.JeNavysenieZnizenie Then
                    AktuZostatok = RocnyZostatokPred.ZostatokUctovny
                ElseIf pohyb.JeVyradenie Then
                    PocetRokov = Rok - Me.Zaradenie.Datum.Year
                    DobaOdpisovania = AktualnaUctovnaSkupina(Rok).ZrychleneDalsieRoky - PocetRokov
                    AktuZostatok = RocnyZostatokPred.ZostatokUctovny - NeuplatnenyOdpisUctovny
                    If Math.Round(AktuZostatok, 2) = 0 Then
                        AktuZostatok = RocnyZostatokPred.ZostatokUctovny
                        Return AktuZostatok
                    End If
                End If
                If DobaOdpisovania = 0 Then
                    AktuZostatok = RocnyZostatokPred.ZostatokUctovny
                    Odpis = AktuZostatok
                Else
                    Odpis = (2 * AktuZostatok) / DobaOdpisovania
                End If

            ElseIf pohyb.JeNavysenieZnizenie And Rok = pohyb.Datum.Year Then
                DobaOdpisovania = AktualnaUctovnaSkupina(Rok).ZrychleneZvysenaCena
                Dim RocnyZostatokPred = (From o As tOdpisRocnyMajetok In OdpisyRocne Where o.Rok = Rok - 1).FirstOrDefault
                Dim UpraveneMesacneOdpisy = (From o As tOdpisMesacnyMajetok In OdpisyMesacne Where o.Rok = Rok And o.Mesiac < pohyb.Datum.Month Select o).Sum(Function(x) x.OdpisUctovny)
                If Rok = pohyb.Datum.Year Then
                    If pohyb.UctovnyOdpis = eMajetokOdpis.Rovnomerný Then
                        AktuZostatok = RocnyZostatokPred.ZostatokUctovny - UpraveneMesacneOdpisy + pohyb.CiastkaUctovna
                    Else
                        AktuZostatok = RocnyZostatokPred.ZostatokUctovny + pohyb.CiastkaUctovna
                    End If
                End If
                Odpis = (2 * AktuZostatok) / DobaOdpisovania

            ElseIf pohyb.JeVyradenie And Rok = pohyb.Datum.Year Then
                PocetRokov = Rok - Me.Zaradenie.Datum.Year
                DobaOdpisovania = AktualnaUctovnaSkupina(Rok).ZrychleneDalsieRoky - PocetRokov
                Dim pred = (From o As tOdpisRocnyMajetok In OdpisyRocne Where o.Rok = Rok - 1).FirstOrDefault
                Dim OdpisyPredVyradenim = (From o As tOdpisMesacnyMajetok In OdpisyMesacne Where o.Rok = Rok And o.Mesiac < pohyb.Datum.Month Select o).Sum(Function(x) x.OdpisUctovny)
                Dim OpravkyPredVyradenim As Decimal = pred.OpravkyUctovne + OdpisyPredVyradenim
                Dim PodielVyradenia As Decimal = (pohyb.Ciastka * -1) / Me.Zaradenie.Ciastka
                Dim KorekciaVyradenie As Decimal = (pohyb.CiastkaUctovna * -1) - (OpravkyPredVyradenim * PodielVyradenia)
                AktuZostatok = pred.ZostatokUctovny - NeuplatnenyOdpisUctovny - OdpisyPredVyradenim - KorekciaVyradenie
                If AktuZostatok < 0 Then
                    Odpis = 0
                Else
                    Odpis = (2 * AktuZostatok) / DobaOdpisovania
                End If
            Else
                Odpis = 0
            End If
        End If

        Return Odpis
    End Function

    ''' <summary>
    ''' True for a price increase when there is no previous month or it ended at zero residual.
    ''' </summary>
    Private Function ZvysenieCenyPoOdpisani(pohyb As tPohybMajetok, oMesacnyZaznam As tOdpisMesacnyMajetok) As Boolean
        If pohyb.DruhPohybu.Typ = eTypPohybuMajetok.ZvysenieCeny Then
            If oMesacnyZaznam.PredchadzajuciOdpis Is Nothing OrElse oMesacnyZaznam.PredchadzajuciOdpis.ZostatokUctovny = 0 Then Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Fills the months between the last month with depreciation and the movement's month with that
    ''' month's accumulated depreciation. Example: last depreciation in November, movement in March,
    ''' so December to February get it. Nothing happens when no earlier month has depreciation.
    ''' </summary>
    Private Sub DoplnChybajuceNuloveMesiace(oMesacnyZaznamPohybu As tOdpisMesacnyMajetok)
        NastavPoradieMesacnychOdpisov()
        Dim PoslednyOdpisany As tOdpisMesacnyMajetok = OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)().Where(Function(o) o.Polozka < oMesacnyZaznamPohybu.Polozka And o.OdpisUctovny > 0).OrderBy(Function(o) o.Polozka).LastOrDefault
        If PoslednyOdpisany Is Nothing Then Return

        Dim rok As Integer = PoslednyOdpisany.Rok
        Dim mesiac As Integer = PoslednyOdpisany.Mesiac
        PosunObdobieOMesiac(rok, mesiac)
        Dim oMesacnyZaznam As tOdpisMesacnyMajetok
        Do Until mesiac = oMesacnyZaznamPohybu.Mesiac And rok = oMesacnyZaznamPohybu.Rok
            oMesacnyZaznam = DajMesacnyZaznam(rok, mesiac)
            oMesacnyZaznam.OpravkyUctovne = PoslednyOdpisany.OpravkyUctovne
            PosunObdobieOMesiac(rok, mesiac)
        Loop
    End Sub

    ''' <summary>
    ''' Advances a period in place. Example: month 12 becomes month 1 of the next year.
    ''' </summary>
    Private Sub PosunObdobieOMesiac(ByRef rok As Integer, ByRef mesiac As Integer)
        If mesiac = 12 Then
            mesiac = 1
            rok += 1
        Else
            mesiac += 1
        End If
    End Sub

    ''' <summary>
    ''' True only for a disposal dated in the given year and month.
    ''' </summary>
    Private Function JeMesiacVyradenia(pohyb As tPohybMajetok, rok As Integer, Mesiac As Integer) As Boolean
        If Not (pohyb.Datum.Year = rok And pohyb.Datum.Month = Mesiac) Then Return False
        Return pohyb.JeVyradenie
    End Function

    Private Function JeMesiacPohybu(pohyb As tPohybMajetok, rok As Integer, Mesiac As Integer) As Boolean
        If Not (pohyb.Datum.Year = rok And pohyb.Datum.Month = Mesiac) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' True when another extension movement is dated on or before this movement.
    ''' </summary>
    Private Function PohybPoPredlzeni(pohyb As tPohybMajetok) As Boolean
        Dim JePredlzenie As Boolean = Pohyby.Cast(Of tPohybMajetok)().Where(Function(p) p.DruhPohybu.Typ = eTypPohybuMajetok.PredlzenieOdpisovania And p IsNot pohyb And p.Datum <= pohyb.Datum).Any()
        Return JePredlzenie
    End Function

    ''' <summary>
    ''' Finds or creates the month's record and turns off change logging on every record it returns.
    ''' </summary>
    Private Function DajMesacnyZaznam(Rok As Integer, Mesiac As Integer) As tOdpisMesacnyMajetok
        Dim odpisMesacny As tOdpisMesacnyMajetok = (From o As tOdpisMesacnyMajetok In Me.OdpisyMesacne Where o.Rok = Rok And o.Mesiac = Mesiac).FirstOrDefault
        If odpisMesacny Is Nothing Then odpisMesacny = PridajMesacnyOdpis(Rok, Mesiac)
        odpisMesacny.WriteLog = False
        Return odpisMesacny
    End Function

    ''' <summary>
    ''' Reuses a recycled record when available; a manual value saved by finalization for the same
    ''' period is restored and the month is marked manual.
    ''' </summary>
    Private Function PridajMesacnyOdpis(Rok As Integer, Mesiac As Integer) As tOdpisMesacnyMajetok
        Dim oMesacnyOdpis As tOdpisMesacnyMajetok = Me.OdpisyMesacne.DajRecyklovanyAleboNovy
        oMesacnyOdpis.Karta = Me
        oMesacnyOdpis.Rok = Rok
        oMesacnyOdpis.Mesiac = Mesiac
        OdpisyMesacne.Add(oMesacnyOdpis)

        Dim ManualnyOdpis As ManualneZadanyOdpis = Nothing
        If ManualneZadaneVymazane IsNot Nothing Then
            ManualnyOdpis = (From m In ManualneZadaneVymazane Where m IsNot Nothing AndAlso m.Rok = oMesacnyOdpis.Rok AndAlso m.Mesiac = oMesacnyOdpis.Mesiac Select m).FirstOrDefault
        End If
        If ManualnyOdpis IsNot Nothing Then
            oMesacnyOdpis.OdpisUctovny = ManualnyOdpis.OdpisUctovny
            oMesacnyOdpis.KorekciaOpravkyVyradenieUctovne = ManualnyOdpis.KorekciaOpravkyVyradenieUctovne
            oMesacnyOdpis.ManualnyUctovny = True
        End If
        Return oMesacnyOdpis
    End Function

    ''' <summary>
    ''' Month 0/0 is the opening record and counts as having no real previous month.
    ''' </summary>
    Private Function JePrvyMesiac(MesacnyOdpisPred As tOdpisMesacnyMajetok) As Boolean
        Return MesacnyOdpisPred Is Nothing OrElse (MesacnyOdpisPred.Rok = 0 And MesacnyOdpisPred.Mesiac = 0)
    End Function

    ''' <summary>
    ''' True for the disposal month when the previous month's residual is exactly zero.
    ''' </summary>
    Private Function JeMesiacVyradeniaPoOdpisani(pohyb As tPohybMajetok, MesacnyOdpis As tOdpisMesacnyMajetok) As Boolean
        If MesacnyOdpis Is Nothing Then Return False
        If Not JeMesiacVyradenia(pohyb, MesacnyOdpis.Rok, MesacnyOdpis.Mesiac) Then Return False
        Dim predKoniecMesiac As Decimal = MesacnyOdpis.PredchadzajuciOdpis.ZostatokUctovny
        If predKoniecMesiac = 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Latest group definition of the current code valid in the year; a definition with the default
    ''' date is always valid and, sorting first, loses to any dated one. Example: definitions dated
    ''' default, year A and year B &gt; A, asked for a year between A and B, give A. A missing
    ''' definition raises MissingFieldException, which PrepocetOdpisov turns into a message.
    ''' </summary>
    Public Function AktualnaUctovnaSkupina(rok As Integer) As tUctovnaOdpisSkupinaMajetok
        Dim UctovnaSkupina As tUctovnaOdpisSkupinaMajetok = (From s As tUctovnaOdpisSkupinaMajetok In ZoznamUctovnychSkupin Where s.OdpisovaSkupina = Me.AktualnaUctovnaSkupinaKod And (s.DatumPlatnosti.Year <= rok Or s.DatumPlatnosti = #1/1/0001#) Order By s.DatumPlatnosti Select s).LastOrDefault
        If UctovnaSkupina Is Nothing Then Throw New MissingFieldException("Nie je definovaná účtovná odpisová skupina pre rok " + rok.ToString)
        Return UctovnaSkupina
    End Function

    ''' <summary>
    ''' Math.Round without a mode rounds midpoints to even. Example: 0.125 gives 0.12.
    ''' </summary>
    Private Function DajZaokruhlenyOdpisMesacny(odpis As Decimal) As Decimal
        Return Math.Round(odpis, 2)
    End Function

    ''' <summary>
    ''' Numbers monthly records 1..n in year and month order; the opening 0/0 record gets 1.
    ''' </summary>
    Private Sub NastavPoradieMesacnychOdpisov()
        Dim zoznam As List(Of tOdpisMesacnyMajetok) = (From x As tOdpisMesacnyMajetok In Me.OdpisyMesacne Order By x.Rok, x.Mesiac Select x).ToList
        For i As Integer = 0 To zoznam.Count - 1
            zoznam(i).Polozka = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Numbers all months, deletes months with no amount, accumulated, correction, movement or
    ''' disposal, then saves manual values of months after the last accounting month and deletes
    ''' those months. Numbers are assigned before deletion.
    ''' </summary>
    Private Sub FinalizaciaMesacnychOdpisov()
        Dim zoznam As List(Of tOdpisMesacnyMajetok) = (From x As tOdpisMesacnyMajetok In Me.OdpisyMesacne Order By x.Rok, x.Mesiac Select x).ToList
        Dim zvysneMesiace As List(Of tOdpisMesacnyMajetok)
        For i As Integer = 0 To zoznam.Count - 1
            zoznam(i).Polozka = i + 1
            If zoznam(i).OdpisUctovny = 0 And zoznam(i).OpravkyUctovne = 0 And zoznam(i).KorekciaOpravkyVyradenieUctovne = 0 And
                zoznam(i).PohybyUctovne = 0 And zoznam(i).VyradenieUctovne = 0 Then
                zoznam(i).WriteLog = False
                zoznam(i).Delete()
            End If
        Next
        zvysneMesiace = (From x As tOdpisMesacnyMajetok In Me.OdpisyMesacne Where (x.Rok = PoslednyUctovnyRok And x.Mesiac > PoslednyUctovnyMesiac) Or x.Rok > PoslednyUctovnyRok Select x).ToList
        Me.ManualneZadaneVymazane = (From m In zvysneMesiace Where m.ManualnyUctovny
                                     Select New ManualneZadanyOdpis With {.Rok = m.Rok, .Mesiac = m.Mesiac, .OdpisUctovny = m.OdpisUctovny, .KorekciaOpravkyVyradenieUctovne = m.KorekciaOpravkyVyradenieUctovne}).ToList
        Me.Uow.Delete(zvysneMesiace)
    End Sub

    ''' <summary>
    ''' Clears only months that are not manual, locked or booked.
    ''' </summary>
    Private Sub VynulujOdpisyMesacne()
        For Each odpisMesacny As tOdpisMesacnyMajetok In Me.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)().ToList
            If Not Odomknuty(odpisMesacny) Then Continue For
            VynulujOdpisMesacny(odpisMesacny)
        Next
    End Sub

    ''' <summary>
    ''' VynulujVsetkyProperty clears every property, so the owner, year and month are restored to
    ''' keep the record attached and identified.
    ''' </summary>
    Private Sub VynulujOdpisMesacny(oOdpisMesacny As tOdpisMesacnyMajetok)
        Dim rok = oOdpisMesacny.Rok
        Dim mesiac = oOdpisMesacny.Mesiac
        Dim karta = oOdpisMesacny.Karta
        oOdpisMesacny.VynulujVsetkyProperty()
        oOdpisMesacny.Karta = karta
        oOdpisMesacny.Rok = rok
        oOdpisMesacny.Mesiac = mesiac
    End Sub

    Private Function Odomknuty(oMesacnyZaznam As tOdpisMesacnyMajetok) As Boolean
        Return Not oMesacnyZaznam.ManualnyUctovny And Not oMesacnyZaznam.ZamknutyUctovny And Not oMesacnyZaznam.Zauct
    End Function
#End Region
#End Region
#Region "Privatne funkcie"
#Region "Roky"
    ''' <summary>
    ''' The first-year rule always comes from the placement movement, not from the movement being
    ''' projected.
    ''' </summary>
    Private Function AlikvotnyOdpis1rok(pohyb As tPohybMajetok, TypOdpisu As eOdpis) As Boolean
        If TypOdpisu = eOdpis.Daňový Then
            Return (Me.Zaradenie.DanovyOdpis1rok = eMajetokOdpis1rok.Alikvotne)
        Else
            Return (Me.Zaradenie.UctovnyOdpis1rok = eMajetokOdpis1rok.Alikvotne)
        End If
    End Function

    ''' <summary>
    ''' Tax amounts use the tax rule; accounting amounts follow the global setting. Example: tenths
    ''' turn 123.45 into 123.5.
    ''' </summary>
    Private Function DajZaokruhlenyOdpisRocny(SumaOdpisu As Decimal, rok As Integer, TypOdpisu As eOdpis) As Decimal
        If TypOdpisu = eOdpis.Daňový Then
            Return ZaokruhlitDanovy(SumaOdpisu, rok)
        Else
            Select Case Me.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalPu.ZaokruhlenieUctovnychOdpisov
                Case eMajetokZaokruhlovanie.PodlaDanovych
                    Return ZaokruhlitDanovy(SumaOdpisu, rok)
                Case eMajetokZaokruhlovanie.NaCele
                    Return Math.Round(SumaOdpisu, 0, MidpointRounding.AwayFromZero)
                Case eMajetokZaokruhlovanie.NaDesatiny
                    Return Math.Round(SumaOdpisu, 1, MidpointRounding.AwayFromZero)
                Case eMajetokZaokruhlovanie.NaStotiny
                    Return Math.Round(SumaOdpisu, 2, MidpointRounding.AwayFromZero)
                Case Else
                    Return Math.Round(SumaOdpisu, 2, MidpointRounding.AwayFromZero)
            End Select
        End If
    End Function

    ''' <summary>
    ''' Years below the threshold are rounded up to whole units (1234.01 gives 1235); later years
    ''' are rounded to cents away from zero.
    ''' </summary>
    Private Shared Function ZaokruhlitDanovy(SumaOdpisu As Decimal, rok As Integer) As Decimal
        If rok < 2020 Then
            Return Math.Ceiling(SumaOdpisu)
        Else
            Return Math.Round(SumaOdpisu, 2, MidpointRounding.AwayFromZero)
        End If
    End Function

    ''' <summary>
    ''' Tax clears years from rok on; accounting clears years after PoslednyUctovnyRok, taking rok
    ''' when no last year was set yet.
    ''' </summary>
    Private Sub VynulujZvysneRoky(rok As Integer, TypOdpisu As eOdpis)
        Dim ZoznamZvysnychRokov As List(Of tOdpisRocnyMajetok)
        If TypOdpisu = eOdpis.Daňový Then
            ZoznamZvysnychRokov = (From o As tOdpisRocnyMajetok In OdpisyRocne Where o.Rok >= rok).ToList
        Else
            If PoslednyUctovnyRok = 0 Then
                PoslednyUctovnyRok = rok
            End If

            ZoznamZvysnychRokov = (From o As tOdpisRocnyMajetok In OdpisyRocne Where o.Rok > PoslednyUctovnyRok).ToList
        End If
        VynulujDanoveUctovneRocne(ZoznamZvysnychRokov, TypOdpisu)
    End Sub

    ''' <summary>
    ''' Finds or creates the year's record; SingleOrDefault throws when two records share a year.
    ''' </summary>
    Private Function DajRocnyZaznam(Rok As Integer) As tOdpisRocnyMajetok
        Dim odpisRocny As tOdpisRocnyMajetok = (From o As tOdpisRocnyMajetok In Me.OdpisyRocne Where o.Rok = Rok).SingleOrDefault
        If odpisRocny Is Nothing Then odpisRocny = PridajRocnyOdpis(Rok)
        Return odpisRocny
    End Function

    ''' <summary>
    ''' Sums the booked amounts from the year after placement up to the year before Rok. Example:
    ''' placement year P and Rok P+3 sum P+1 and P+2.
    ''' </summary>
    Private Function SumaZrychlenychOdpisovBez1Roka(TypOdpisu As eOdpis, Rok As Integer) As Decimal
        Dim Suma As Decimal
        If TypOdpisu = eOdpis.Daňový Then
            Suma = (From o As tOdpisRocnyMajetok In Me.OdpisyRocne Where o.Rok >= (Zaradenie.Datum.Year + 1) And o.Rok < Rok Select o.OdpisDanovy).Sum()
        Else
            Suma = (From o As tOdpisRocnyMajetok In Me.OdpisyRocne Where o.Rok >= (Zaradenie.Datum.Year + 1) And o.Rok < Rok Select o.OdpisUctovny).Sum()
        End If
        Return Suma
    End Function

    ''' <summary>
    ''' Sum divided by the group's duration for the year. Example: 12000 over 4 gives 3000. A
    ''' duration of zero would make the decimal division throw.
    ''' </summary>
    Private Function AktualnyRocnyOdpisRovnomerny(TypOdpisu As eOdpis, rok As Integer) As Decimal
        If TypOdpisu = eOdpis.Daňový Then
            Return SumaPohybovDanova / GetDanovaDobaOdpisovania(rok)
        Else
            Return SumaPohybovUctovna / GetUctovnaDobaOdpisovania(rok)
        End If
    End Function

    Private Function GetUctovnaDobaOdpisovania(rok As Integer) As Decimal
        Dim zaokruhleny As Decimal = AktualnaUctovnaSkupina(rok).DobaOdpisovania
        Return zaokruhleny
    End Function

    Private Function GetDanovaDobaOdpisovania(rok As Integer) As Decimal
        Dim zaokruhleny As Decimal = AktualnaDanovaSkupina(rok).DobaOdpisovania
        Return zaokruhleny
    End Function

    Private Function AktualnyRocnyOdpisZrychleny(pohyb As tPohybMajetok, Rok As Integer, TypOdpisu As eOdpis) As Decimal
        If TypOdpisu = eOdpis.Daňový Then
            Return AktualnyRocnyDanovyOdpisZrychleny(pohyb, Rok)
        Else
            Return AktualnyRocnyUctovnyOdpisZrychleny(pohyb, Rok)
        End If
    End Function

    ''' <summary>
    ''' Reuses a recycled record when available and attaches it to this asset.
    ''' </summary>
    Private Function PridajRocnyOdpis(Rok As Integer) As tOdpisRocnyMajetok
        Dim oRocnyOdpis As tOdpisRocnyMajetok = Me.OdpisyRocne.DajRecyklovanyAleboNovy
        oRocnyOdpis.Karta = Me
        oRocnyOdpis.Rok = Rok
        OdpisyRocne.Add(oRocnyOdpis)
        Return oRocnyOdpis
    End Function

    Private Function JeRokPohybu(Pohyb As tPohybMajetok, Rok As Integer) As Boolean
        Return Rok = Pohyb.Datum.Year
    End Function

    Private Function JeRokVyradenia(pohyb As tPohybMajetok, rok As Integer) As Boolean
        Return ((pohyb.Datum.Year = rok) AndAlso pohyb.JeVyradenie)
    End Function

    ''' <summary>
    ''' True for the disposal year when the previous year of the chosen side ended at exactly zero
    ''' residual.
    ''' </summary>
    Private Function JeRokVyradeniaPoOdpisani(pohyb As tPohybMajetok, RocnyOdpis As tOdpisRocnyMajetok, TypOdpisu As eOdpis) As Boolean
        If RocnyOdpis Is Nothing Then Return False
        If Not JeRokVyradenia(pohyb, RocnyOdpis.Rok) Then Return False
        Dim predKoniecDanRok As Decimal
        If TypOdpisu = eOdpis.Daňový Then
            If RocnyOdpis.PredchadzajuciOdpisDanovy Is Nothing Then Return False
            predKoniecDanRok = RocnyOdpis.PredchadzajuciOdpisDanovy.ZostatokDanovy
        Else
            If RocnyOdpis.PredchadzajuciOdpisUctovny Is Nothing Then Return False
            predKoniecDanRok = RocnyOdpis.PredchadzajuciOdpisUctovny.ZostatokUctovny
        End If
        If predKoniecDanRok = 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' The year-0 opening record counts as having no real previous year.
    ''' </summary>
    Private Function JePrvyRok(RocnyOdpisPred As tOdpisRocnyMajetok) As Boolean
        Return RocnyOdpisPred Is Nothing OrElse (RocnyOdpisPred.Rok = 0)
    End Function

    ''' <summary>
    ''' Months from the placement month to December inclusive. Example: October gives 3.
    ''' </summary>
    Private Function PocetMesiacov() As Integer
        Return 13 - Me.Zaradenie.Datum.Month
    End Function

#End Region
#Region "Roky"
    ''' <summary>
    ''' Only movements that carry a group change the current codes and methods; others keep the
    ''' earlier ones.
    ''' </summary>
    Private Sub NastavParametrePohybu(Pohyb As tPohybMajetok)
        If Not (Pohyb.DanovaSkupina Is Nothing) Then
            AktualnaDanovaSkupinaKod = Pohyb.DanovaSkupina.OdpisovaSkupina
            AktualnyDanovyOdpis = Pohyb.DanovyOdpis
        End If
        If Not (Pohyb.UctovnaSkupina Is Nothing) Then
            AktualnaUctovnaSkupinaKod = Pohyb.UctovnaSkupina.OdpisovaSkupina
            AktualnyUctovnyOdpis = Pohyb.UctovnyOdpis
        End If
    End Sub

    ''' <summary>
    ''' Same lookup rule as the accounting group: latest dated definition valid for the year, the
    ''' default-dated one as fallback, MissingFieldException when none.
    ''' </summary>
    Public Function AktualnaDanovaSkupina(rok As Integer) As tDanovaOdpisSkupinaMajetok
        Dim UctovnaSkupina As tDanovaOdpisSkupinaMajetok = (From s As tDanovaOdpisSkupinaMajetok In ZoznamDanovychSkupin Where s.OdpisovaSkupina = Me.AktualnaDanovaSkupinaKod And (s.DatumPlatnosti.Year <= rok Or s.DatumPlatnosti = #1/1/0001#) Order By s.DatumPlatnosti Select s).LastOrDefault
        If UctovnaSkupina Is Nothing Then Throw New MissingFieldException("Nie je definovaná daňová odpisová skupina pre rok " + rok.ToString)
        Return UctovnaSkupina
    End Function

    ''' <summary>
    ''' Numbers yearly records, deletes those with no activity on either side, and for a year with
    ''' no tax activity copies the previous accumulated tax depreciation so it does not drop to
    ''' zero.
    ''' </summary>
    Private Sub FinalizaciaRocnychOdpisov()
        Dim zoznam As List(Of tOdpisRocnyMajetok) = (From x As tOdpisRocnyMajetok In Me.OdpisyRocne Order By x.Rok Select x).ToList
        For i As Integer = 0 To zoznam.Count - 1
            zoznam(i).Polozka = i + 1
            If zoznam(i).OdpisDanovy = 0 And zoznam(i).OdpisUctovny = 0 And
                    zoznam(i).OpravkyDanove = 0 And zoznam(i).OpravkyUctovne = 0 And
                   zoznam(i).KorekciaOpravkyVyradenieDanove = 0 And zoznam(i).KorekciaOpravkyVyradenieUctovne = 0 And
                    zoznam(i).PohybyDanove = 0 And zoznam(i).PohybyUctovne = 0 Then zoznam(i).Delete()
            If Not zoznam(i).IsDeleted AndAlso zoznam(i).OdpisDanovy = 0 AndAlso zoznam(i).OpravkyDanove = 0 AndAlso
                zoznam(i).ZostatokDanovy = 0 AndAlso zoznam(i).PohybyDanove = 0 Then
                If zoznam(i).PredchadzajuciOdpisDanovy IsNot Nothing AndAlso zoznam(i).KorekciaOpravkyVyradenieDanove = 0 Then
                    zoznam(i).OpravkyDanove = zoznam(i).PredchadzajuciOdpisDanovy.OpravkyDanove
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' With a start year set, stored records are kept.
    ''' </summary>
    Private Sub VynulujVsetkyOdpisy()
        If PocitatOdRoku > 0 Then Exit Sub
        VynulujOdpisyRocne()
        VynulujOdpisyMesacne()
    End Sub

    ''' <summary>
    ''' A tax-locked year loses only its accounting amount; a manual tax year keeps its tax fields
    ''' and loses its accounting fields; other years are cleared completely.
    ''' </summary>
    Private Sub VynulujOdpisyRocne()
        For Each odpisRocny As tOdpisRocnyMajetok In (From x As tOdpisRocnyMajetok In OdpisyRocne Order By x.Rok Select x).ToList
            If odpisRocny.ZamknutyDanovy Then
                odpisRocny.OdpisUctovny = 0
            Else
                If odpisRocny.ManualnyDanovy Then
                    odpisRocny.OdpisUctovny = 0
                    odpisRocny.OpravkyUctovne = 0
                    odpisRocny.PociatocnyZostatokUctovny = 0
                    odpisRocny.PohybyUctovne = 0
                    odpisRocny.KorekciaOpravkyVyradenieUctovne = 0
                    odpisRocny.ZostatokUctovny = 0
                Else
                    VynulujOdpisRocny(odpisRocny)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The owner and year are restored after the full clear.
    ''' </summary>
    Private Sub VynulujOdpisRocny(oOdpisRocny As tOdpisRocnyMajetok)
        Dim rok = oOdpisRocny.Rok
        Dim karta = oOdpisRocny.Karta
        oOdpisRocny.VynulujVsetkyProperty()
        oOdpisRocny.Karta = karta
        oOdpisRocny.Rok = rok
    End Sub

    ''' <summary>
    ''' Clears one side of each given year; a manual tax amount is kept.
    ''' </summary>
    Private Sub VynulujDanoveUctovneRocne(zvysneRoky As List(Of tOdpisRocnyMajetok), TypOdpisu As eOdpis)
        For Each odpisRocny As tOdpisRocnyMajetok In zvysneRoky
            If TypOdpisu = eOdpis.Daňový Then
                If Not odpisRocny.ManualnyDanovy Then odpisRocny.OdpisDanovy = 0
                odpisRocny.OpravkyDanove = 0
                odpisRocny.PociatocnyZostatokDanovy = 0
                odpisRocny.PohybyDanove = 0
                odpisRocny.KorekciaOpravkyVyradenieDanove = 0
                odpisRocny.ZostatokDanovy = 0
                odpisRocny.NeuplatnenyOdpisDanovy = 0
            Else
                odpisRocny.OdpisUctovny = 0
                odpisRocny.OpravkyUctovne = 0
                odpisRocny.PociatocnyZostatokUctovny = 0
                odpisRocny.PohybyUctovne = 0
                odpisRocny.KorekciaOpravkyVyradenieUctovne = 0
                odpisRocny.ZostatokUctovny = 0
                odpisRocny.NeuplatnenyOdpisUctovny = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Releases the group lists, ending the window in which the group lookups work.
    ''' </summary>
    Private Sub FinalizaciaPrepoctu()
        ZoznamDanovychSkupin = Nothing
        ZoznamUctovnychSkupin = Nothing
    End Sub
#End Region
#End Region
#Region "konstruktor"
    ''' <summary>
    ''' Registers the asset validator with the global registry and attaches it to this object.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim k As ValidatorBase = ValidatorGlobal.PridajValidator(New tOdpisovanyMajetokValidator())
        InitValidator(k)
    End Sub
#End Region
#Region "Vlastnosti"
#Region "Katalogove udaje"
    Private _evidCislo As Long
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "EvidCislo", "Evidenčné číslo")>
    Public Property EvidCislo As Long
        Get
            Return _evidCislo
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("EvidCislo", _evidCislo, value)
        End Set
    End Property

    Private _nazov As String
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Private _typ As eMajetokTyp
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Typ", "Typ")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property Typ As eMajetokTyp
        Get
            Return _typ
        End Get
        Set(value As eMajetokTyp)
            SetPropertyValue(Of eMajetokTyp)("Typ", _typ, value)
        End Set
    End Property

    Private _VfpDanovyOdpis As eMajetokOdpis
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VfpDanovyOdpis", "VFP daňový odpis")>
    <GroupField("VFP")>
    Public Property VfpDanovyOdpis As eMajetokOdpis
        Get
            Return _VfpDanovyOdpis
        End Get
        Set(value As eMajetokOdpis)
            SetPropertyValue(Of eMajetokOdpis)("VfpDanovyOdpis", _VfpDanovyOdpis, value)
        End Set
    End Property

    Private _VfpUctovnyOdpis As eMajetokOdpis
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VfpUctovnyOdpis", "VFP účtovný odpis")>
    <GroupField("VFP")>
    Public Property VfpUctovnyOdpis As eMajetokOdpis
        Get
            Return _VfpUctovnyOdpis
        End Get
        Set(value As eMajetokOdpis)
            SetPropertyValue(Of eMajetokOdpis)("VfpUctovnyOdpis", _VfpUctovnyOdpis, value)
        End Set
    End Property

    Private _VfpdanovyOdpis1rok As eMajetokOdpis1rok
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VfpDanovyOdpis1rok", "VFP daňový odpis v 1.roku")>
    <GroupField("VFP")>
    Public Property VfpDanovyOdpis1rok As eMajetokOdpis1rok
        Get
            Return _VfpdanovyOdpis1rok
        End Get
        Set(value As eMajetokOdpis1rok)
            SetPropertyValue(Of eMajetokOdpis1rok)("VfpDanovyOdpis1rok", _VfpdanovyOdpis1rok, value)
        End Set
    End Property

    Private _VfpUctovnyOdpis1rok As eMajetokOdpis1rok
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VfpUctovnyOdpis1rok", "VFP účtovný odpis v 1.roku")>
    <GroupField("VFP")>
    Public Property VfpUctovnyOdpis1rok As eMajetokOdpis1rok
        Get
            Return _VfpUctovnyOdpis1rok
        End Get
        Set(value As eMajetokOdpis1rok)
            SetPropertyValue(Of eMajetokOdpis1rok)("VfpUctovnyOdpis1rok", _VfpUctovnyOdpis1rok, value)
        End Set
    End Property

    Private _VfpdanovaSkupina As tDanovaOdpisSkupinaMajetok
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VfpDanovaSkupina", "VFP daňová odpis. skupina")>
    <GroupField("VFP")>
    Public Property VfpDanovaSkupina As tDanovaOdpisSkupinaMajetok
        Get
            Return _VfpdanovaSkupina
        End Get
        Set(value As tDanovaOdpisSkupinaMajetok)
            SetPropertyValue(Of tDanovaOdpisSkupinaMajetok)("VfpDanovaSkupina", _VfpdanovaSkupina, value)
        End Set
    End Property

    Private _VfpUctovnaSkupina As tUctovnaOdpisSkupinaMajetok
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VfpUctovnaSkupina", "VFP účtovná odpis. skupina")>
    <GroupField("VFP")>
    Public Property VfpUctovnaSkupina As tUctovnaOdpisSkupinaMajetok
        Get
            Return _VfpUctovnaSkupina
        End Get
        Set(value As tUctovnaOdpisSkupinaMajetok)
            SetPropertyValue(Of tUctovnaOdpisSkupinaMajetok)("VfpUctovnaSkupina", _VfpUctovnaSkupina, value)
        End Set
    End Property

    Private _VfpnadobudaciaHodnota As Decimal
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VfpNadobudaciaHodnota", "VFP nadobúdacia hodnota")>
    <GroupField("VFP")>
    Public Property VfpNadobudaciaHodnota As Decimal
        Get
            Return _VfpnadobudaciaHodnota
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VfpNadobudaciaHodnota", _VfpnadobudaciaHodnota, value)
        End Set
    End Property

    Private _druh As tDruhMajetok
    <HromadnaZmenaPovolena("Polozka", True, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Druh", "Druh")>
    Public Property Druh As tDruhMajetok
        Get
            Return _druh
        End Get
        Set(value As tDruhMajetok)
            SetPropertyValue(Of tDruhMajetok)("Druh", _druh, value)
        End Set
    End Property

    Private _typPopis As String
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "TypPopis", "Typ popis")>
    Public Property TypPopis As String
        Get
            Return _typPopis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("TypPopis", _typPopis, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as delayed, unlimited RTF; the setter also fills PoznamkaText with the plain text
    ''' through SetRtfText.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <Delayed("PoznamkaData"), Size(SizeAttribute.Unlimited), RtfObsah>
    <Persistent("PoznamkaRtf")>
    Public Property Poznamka As String
        Get
            Return Convert.ToString(PoznamkaData.Value)
        End Get
        Set
            PoznamkaData.Value = value
            SetRtfText("PoznamkaText", value)
        End Set
    End Property
    Private PoznamkaData As XPDelayedProperty = New XPDelayedProperty()

    <Delayed("PoznamkaDataText"), Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText As String
        Get
            Return Convert.ToString(PoznamkaDataText.Value)
        End Get
        Set
            PoznamkaDataText.Value = value
        End Set
    End Property
    Private PoznamkaDataText As XPDelayedProperty = New XPDelayedProperty()
#Region "Dodavatel"
    Private _dodavatel As tOrganizacia
    <ClearReference>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Dodavatel", "Dodávateľ")>
    Public Property Dodavatel As tOrganizacia
        Get
            Return _dodavatel
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Dodavatel", _dodavatel, value)
        End Set
    End Property

    Private _krajina As tStat
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Krajina", "Krajina")>
    Public Property Krajina As tStat
        Get
            Return _krajina
        End Get
        Set(value As tStat)
            SetPropertyValue(Of tStat)("Krajina", _krajina, value)
        End Set
    End Property

    Private _vyrobca As String
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Vyrobca", "Výrobca")>
    Public Property Vyrobca As String
        Get
            Return _vyrobca
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Vyrobca", _vyrobca, value)
        End Set
    End Property

    Private _rokVyroby As Integer
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "RokVyroby", "Rok výroby")>
    Public Property RokVyroby As Integer
        Get
            Return _rokVyroby
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("RokVyroby", _rokVyroby, value)
        End Set
    End Property

    Private _vyrobneCislo As String
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VyrobneCislo", "Výrobné číslo")>
    Public Property VyrobneCislo As String
        Get
            Return _vyrobneCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VyrobneCislo", _vyrobneCislo, value)
        End Set
    End Property

#End Region
    Private _jkpov As String
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Jkpov", "Jkpov")>
    Public Property Jkpov As String
        Get
            Return _jkpov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Jkpov", _jkpov, value)
        End Set
    End Property

    Private _poistnaZmluva As String
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "PoistnaZmluva", "Poistná zmluva")>
    Public Property PoistnaZmluva As String
        Get
            Return _poistnaZmluva
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PoistnaZmluva", _poistnaZmluva, value)
        End Set
    End Property
#Region "Posledny pohyb"
    Private _ucetMajetku As tUcetAnalytika
    <HromadnaZmenaPovolena("Ucet", True, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "UcetMajetku", "Účet majetku")>
    Public Property UcetMajetku As tUcetAnalytika
        Get
            Return _ucetMajetku
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetMajetku", _ucetMajetku, value)
        End Set
    End Property

    Private _ucetObstarania As tUcetAnalytika
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "UcetObstarania", "Účet obstarania")>
    Public Property UcetObstarania As tUcetAnalytika
        Get
            Return _ucetObstarania
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetObstarania", _ucetObstarania, value)
        End Set
    End Property

    Private _ucetOpravok As tUcetAnalytika
    <HromadnaZmenaPovolena("Ucet", True, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "UcetOpravok", "Účet oprávok")>
    Public Property UcetOpravok As tUcetAnalytika
        Get
            Return _ucetOpravok
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetOpravok", _ucetOpravok, value)
        End Set
    End Property

    Private _ucetOdpisov As tUcetAnalytika
    <HromadnaZmenaPovolena("Ucet", True, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "UcetOdpisov", "Účet odpisov")>
    Public Property UcetOdpisov As tUcetAnalytika
        Get
            Return _ucetOdpisov
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)("UcetOdpisov", _ucetOdpisov, value)
        End Set
    End Property

    Private _hs As tHS
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "HospodarskeStredisko", "HS")>
    <HromadnaZmenaPovolena("Cislo", True, Nothing, Nothing, False, "Oid")>
    Public Property HS As tHS
        Get
            Return _hs
        End Get
        Set(value As tHS)
            SetPropertyValue(Of tHS)("HS", _hs, value)
        End Set
    End Property
#End Region
    Private _zodpovedny As tOsoba
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    <HromadnaZmenaPovolena("CeleMenoBezFunkcie", False, Nothing, Nothing, False, "Oid")>
    Public Property Zodpovedny As tOsoba
        Get
            Return _zodpovedny
        End Get
        Set(value As tOsoba)
            SetPropertyValue(Of tOsoba)("Zodpovedny", _zodpovedny, value)
        End Set
    End Property

    Private _DatumNadobudnutia As DateTime
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "DatumNadobudnutia", "Dátum nadobudnutia")>
    Public Property DatumNadobudnutia As DateTime
        Get
            Return _DatumNadobudnutia
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("DatumNadobudnutia", _DatumNadobudnutia, value)
        End Set
    End Property
#End Region
    Private _VfpDatumZaradenia As DateTime
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VfpDatumZaradenia", "VFP dátum zaradenia do odpisovania")>
    <GroupField("VFP")>
    Public Property VfpDatumZaradenia As DateTime
        Get
            Return _VfpDatumZaradenia
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("VfpDatumZaradenia", _VfpDatumZaradenia, value)
        End Set
    End Property

    Private _VfpDatumZvysenia As DateTime
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VfpDatumZvysenia", "VFP dátum zvýšenia nadobúdacej hodnoty")>
    <GroupField("VFP")>
    Public Property VfpDatumZvysenia As DateTime
        Get
            Return _VfpDatumZvysenia
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("VfpDatumZvysenia", _VfpDatumZvysenia, value)
        End Set
    End Property

    Private _VfpDatumVyradenia As DateTime
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "VfpDatumVyradenia", "VFP dátum vyradenia z odpisovania")>
    <GroupField("VFP")>
    Public Property VfpDatumVyradenia As DateTime
        Get
            Return _VfpDatumVyradenia
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("VfpDatumVyradenia", _VfpDatumVyradenia, value)
        End Set
    End Property
#Region "Priznaky"
    Private _oznacX As String
    <ShowInGrid(InGrid.Locked)>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "OznacX", "Označ X")>
    <Indexed>
    <GroupField("Príznaky")>
    <Size(1)>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OznacX", _oznacX, value)
        End Set
    End Property
#End Region
#Region "Hodnoty majetku"
    Private _zaradenie As tPohybMajetok
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Zaradenie", "Zaradenie")>
    Public Property Zaradenie As tPohybMajetok
        Get
            Return _zaradenie
        End Get
        Set(value As tPohybMajetok)
            SetPropertyValue(Of tPohybMajetok)("Zaradenie", _zaradenie, value)
        End Set
    End Property

    Private _vyradeny As Boolean
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Vyradeny", "Vyradený")>
    Public Property Vyradeny As Boolean
        Get
            Return _vyradeny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Vyradeny", _vyradeny, value)
        End Set
    End Property

    Private _vyradenie As tPohybMajetok
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Vyradeny", "Vyradený")>
    <ClearReference>
    Public Property Vyradenie As tPohybMajetok
        Get
            Return _vyradenie
        End Get
        Set(value As tPohybMajetok)
            SetPropertyValue(Of tPohybMajetok)("Vyradenie", _vyradenie, value)
        End Set
    End Property

    ''' <summary>
    ''' The latest movement by date when it is a disposal, otherwise Nothing.
    ''' </summary>
    <VisibleForReport>
    Public ReadOnly Property PohybVyradenia As tPohybMajetok
        Get
            Dim VyradenieP As tPohybMajetok = Nothing
            If Pohyby IsNot Nothing AndAlso (Pohyby.Count > 0) Then

                If (From x As tPohybMajetok In Pohyby Order By x.Datum Descending).First.JeVyradenie Then
                    VyradenieP = (From x As tPohybMajetok In Pohyby Order By x.Datum Descending).FirstOrDefault
                End If
            End If
            Return VyradenieP
        End Get
    End Property

    Private _datumVyradenia As DateTime
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "DatumVyradenia", "Dátum vyradenia")>
    Public Property DatumVyradenia As DateTime
        Get
            Return _datumVyradenia
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("DatumVyradenia", _datumVyradenia, value)
        End Set
    End Property

    Private _hodnota As Decimal
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Hodnota", "Hodnota daňová")>
    Public Property Hodnota As Decimal
        Get
            Return _hodnota
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Hodnota", _hodnota, value)
        End Set
    End Property

    Private _hodnotaUctovna As Decimal
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Hodnota", "Hodnota účtovná")>
    Public Property HodnotaUctovna As Decimal
        Get
            Return _hodnotaUctovna
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("HodnotaUctovna", _hodnotaUctovna, value)
        End Set
    End Property

    Private _neplatny As Boolean
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Neplatny", "Neplatný")>
    Public Property Neplatny As Boolean
        Get
            Return _neplatny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Neplatny", _neplatny, value)
        End Set
    End Property

    Private _neodpisovany As Boolean
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Neodpisovany", "Neodpisovaný")>
    Public Property Neodpisovany As Boolean
        Get
            Return _neodpisovany
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Neodpisovany", _neodpisovany, value)
        End Set
    End Property

    Private _umiestnenie As tUmiestnenie
    <HromadnaZmenaPovolena("Popis", True, Nothing, Nothing, False, "Oid")>
    Public Property Umiestnenie As tUmiestnenie
        Get
            Return _umiestnenie
        End Get
        Set(value As tUmiestnenie)
            SetPropertyValue(Of tUmiestnenie)("Umiestnenie", _umiestnenie, value)
        End Set
    End Property

    Private _vozidlo As tMotoroveVozidlo
    <ClearReference>
    Public Property Vozidlo As tMotoroveVozidlo
        Get
            Return _vozidlo
        End Get
        Set(value As tMotoroveVozidlo)
            SetPropertyValue(Of tMotoroveVozidlo)("Vozidlo", _vozidlo, value)
        End Set
    End Property

    Private _dokladFenrevel As String
    <Size(100)>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "DokladFenrevel", "Číslo dokladu v OASIS")>
    Public Property DokladFenrevel As String
        Get
            Return _dokladFenrevel
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DokladFenrevel", _dokladFenrevel, value)
        End Set
    End Property

    Private _cisloSkladovejKarty As String
    <Size(100)>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "CisloSkladovejKarty", "Číslo skladovej karty")>
    Public Property CisloSkladovejKarty As String
        Get
            Return _cisloSkladovejKarty
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CisloSkladovejKarty", _cisloSkladovejKarty, value)
        End Set
    End Property

    Private _sklad As String
    <Size(100)>
    Public Property Sklad As String
        Get
            Return _sklad
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Sklad", _sklad, value)
        End Set
    End Property

    Private _oidPolFS As System.Guid
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "OidPolFS", "Oid sklad.položky")>
    Public Property OidPolFS As System.Guid
        Get
            Return _oidPolFS
        End Get
        Set(value As System.Guid)
            SetPropertyValue(Of System.Guid)("OidPolFS", _oidPolFS, value)
        End Set
    End Property

    Private _rokPolFS As String
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "OidPolFS", "Rok sklad.položky")>
    Public Property RokPolFS As String
        Get
            Return _rokPolFS
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("RokPolFS", _rokPolFS, value)
        End Set
    End Property

    Private _kategoria1 As tKategoriaMajetku1
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Kategoria1", "Kategória 1")>
    <GroupField("Kategorizácia")>
    <HromadnaZmenaPovolena("Nazov", False, Nothing, Nothing, False, "Oid")>
    Public Property Kategoria1 As tKategoriaMajetku1
        Get
            Return _kategoria1
        End Get
        Set(value As tKategoriaMajetku1)
            SetPropertyValue(Of tKategoriaMajetku1)("Kategoria1", _kategoria1, value)
        End Set
    End Property
#End Region
#Region "Asociacie"
    ''' <summary>
    ''' Read through the placement reference's DatumZaradenia.
    ''' </summary>
    <PersistentAlias("Zaradenie.DatumZaradenia")>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "DatumZaradenia", "Dátum zaradenia")>
    Public ReadOnly Property DatumZaradenia As DateTime
        Get
            Return EvaluateAlias("DatumZaradenia")
        End Get
    End Property


    ''' <summary>
    ''' Aggregated, so movements are saved and deleted together with the asset.
    ''' </summary>
    <Aggregated, Association("odpisovany-pohyby", GetType(tPohybMajetok))>
    Public ReadOnly Property Pohyby() As XPCollectionSun
        Get
            Return GetCollection("Pohyby")
        End Get
    End Property

#End Region
    <Aggregated, Association("odpisovany-odpisyrocne", GetType(tOdpisRocnyMajetok))>
    Public ReadOnly Property OdpisyRocne() As XPCollectionSun
        Get
            Return GetCollection("OdpisyRocne")
        End Get
    End Property
    <Aggregated, Association("odpisovany-odpisymesacne", GetType(tOdpisMesacnyMajetok))>
    Public ReadOnly Property OdpisyMesacne() As XPCollectionSun
        Get
            Return GetCollection("OdpisyMesacne")
        End Get
    End Property
#Region "Dokumenty"
    <Aggregated, Association("OdpisovanyMajetok-Prilohy", GetType(tPriloha))>
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "Prilohy", "Prilohy")>
    Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property
#End Region
#End Region
#Region "Override metody"
    <DXDisplayName(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return EvidCislo.ToString + " " + Nazov
        End Get
    End Property

    ''' <summary>
    ''' Totals are refreshed on every save.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        Prepocet()
        If AplikacnaLogikaVypnuta Then Return
    End Sub

    ''' <summary>
    ''' Accounting value sums movements except provision creation and cancellation; tax value sums
    ''' all. An accounting value below one cent marks the asset disposed. Example: 10000 and a
    ''' -10000 disposal give 0, so Vyradeny is True. The latest disposal date, the earliest
    ''' placement and a missing acquisition date are set from the movements.
    ''' </summary>
    Public Overrides Sub Prepocet()
        MyBase.Prepocet()
        HodnotaUctovna = Me.Pohyby.Cast(Of tPohybMajetok)().Select(Function(p) p).Where(Function(x) Not (x.DruhPohybu.Typ = eTypPohybuMajetok.TvorbaOpravnejPolozky Or x.DruhPohybu.Typ = eTypPohybuMajetok.ZrusenieOpravnejPolozky)).Sum(Function(x) x.CiastkaUctovna)
        Hodnota = Me.Pohyby.Cast(Of tPohybMajetok)().Select(Function(p) p).Sum(Function(x) x.Ciastka)

        If Math.Abs(HodnotaUctovna) < 0.01 Then
            Vyradeny = True
        Else
            Vyradeny = False
        End If

        Dim LastPohyb = (From p As tPohybMajetok In Me.Pohyby.Cast(Of tPohybMajetok)() Where p.JeVyradenie Order By p.Datum).LastOrDefault
        If LastPohyb IsNot Nothing Then
            DatumVyradenia = LastPohyb.Datum
        Else
            DatumVyradenia = DateTime.MinValue
        End If

        Dim Zar = (From p As tPohybMajetok In Me.Pohyby.Cast(Of tPohybMajetok)() Where p.JeZaradenie Order By p.Datum).FirstOrDefault
        Me.Zaradenie = Zar

        If Me.DatumNadobudnutia = DateTime.MinValue And Zar IsNot Nothing Then Me.DatumNadobudnutia = Zar.Datum
    End Sub

#Region "Dopocitane property"
    ''' <summary>
    ''' Walks months in Polozka order and stops at the requested period; when none matches, the last
    ''' month's residual is returned, and 0 when there are no months. Depends on numbering from the
    ''' last recalculation.
    ''' </summary>
    Public Function DajUctovnyZostatok(obdobie As Integer, rok As Integer) As Decimal
        Dim oMesacnyOdpis As tOdpisMesacnyMajetok = Nothing
        For Each oMesacnyZaznam As tOdpisMesacnyMajetok In Me.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok).OrderBy(Function(x) x.Polozka)
            oMesacnyOdpis = oMesacnyZaznam
            If oMesacnyZaznam.Rok = rok AndAlso oMesacnyZaznam.Mesiac = obdobie Then Exit For
        Next
        Return If(oMesacnyOdpis Is Nothing, 0, oMesacnyOdpis.ZostatokUctovny)
    End Function

    ''' <summary>
    ''' Same search over yearly records by Polozka, returning the requested year's tax residual, the
    ''' last year's when none matches, and 0 when there are none.
    ''' </summary>
    Public Function DajDanovyZostatok(rok As Integer) As Decimal
        Dim oRocnyOdpis As tOdpisRocnyMajetok = Nothing
        For Each oRocnyZaznam As tOdpisRocnyMajetok In Me.OdpisyRocne.Cast(Of tOdpisRocnyMajetok).OrderBy(Function(x) x.Polozka)
            oRocnyOdpis = oRocnyZaznam
            If oRocnyZaznam.Rok = rok Then Exit For
        Next
        Return If(oRocnyOdpis Is Nothing, 0, oRocnyOdpis.ZostatokDanovy)
    End Function
#End Region
#End Region
End Class

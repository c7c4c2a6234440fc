' Turns wide value tuples describing cash-journal movements into printable row objects:
' `tTlacakPenaznyDennikDoklad` rows for the document listing and `tTlacakPenaznyDennik` rows for
' the journal book, all created in the inherited `UnitOfWorkEcoSun`. Each document-row builder
' copies the tuple field by field. Each also derives a sort rank from the income/expense category,
' and some overloads swap the tax bases for one category. A separate group of shared predicates
' classifies rows carrying VAT reduction data. Two shared builders reshape such a row into a new
' tuple whose shape matches the `GetDokladCopy`/`GetDokladCopy2` overloads that take an `Integer`
' `prijemZakladDane`, so their output can be passed straight into those builders.
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu

Partial Public Class TlacakJuPenaznyDennik
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Overload picked when the tuple's `prijemZakladDane` is an `Integer` and the other amounts
    ''' are `Decimal`; this is exactly the tuple shape returned by `GetKratenieKoeficientom` and
    ''' `GetKratenieBezKrateniaZakladu`. Unlike the all-`Decimal` overloads, it swaps the tax bases
    ''' for `UvMajetokDoUzZroj` rows. `PrijemZakladDane` receives the expense amount and
    ''' `VydajZakladDane` receives the income amount. For example, prijem 0 and vydaj 120 give
    ''' `PrijemZakladDane` 120 and `VydajZakladDane` 0. All other categories copy both bases
    ''' unchanged.
    ''' </summary>
    Private Function GetDokladCopy(z As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Integer, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String)) As Data.tTlacakPenaznyDennikDoklad

        ' `Poradie` is a fixed rank: `UvPrevodNaDalsieZucObdobie` is 1, `UvPrijate` 2,
        ' `UvPrevodyUctovLStavu` 3, `UvPoplatky` 4, `UvMajetokDoUzZroj` 5, and every other
        ' category 6. For example, a fee row ranks 4 and sorts before an asset row ranked 5.
        ' `KodMeny` calls `ToString` on an `Object`, so `kodMeny` must not be Nothing.
        ' `PrijemVydaj` keeps the enum member name, while `PrijemVydajDescription` and
        ' `StlpecPohybu` go through `EnumHelper.GetDescription`.
        Return New Data.tTlacakPenaznyDennikDoklad(UnitOfWorkEcoSun) With
            {
                .Prijem = z.prijem,
                .PrijemCM = z.prijemCM,
                .PrijemZakladDane = If(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, z.vydaj, z.prijemZakladDane),
                .Vydaj = z.vydaj,
                .VydajCM = z.vydajCM,
                .VydajZakladDane = If(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, z.prijem, z.vydajZakladDane),
                .Polozka = z.polozka,
                .Poradie = If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrevodNaDalsieZucObdobie, 1,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrijate, 2,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrevodyUctovLStavu, 3,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPoplatky, 4,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, 5, 6))))),
                .HS = z.hs,
                .hsCislo = z.hsCislo,
                .Zakazka = z.zakazka,
                .PohybClenenie = z.pohybClenenie,
                .DruhPohybu = z.druhPohybu,
                .StlpecPohybu = EnumHelper.GetDescription(z.stlpecPohybu),
                .NazovPohybu = z.pohybClenenieNazovPohybu,
                .PrijemVydaj = z.prijemVydaj.ToString(),
                .PrijemVydajDescription = EnumHelper.GetDescription(z.prijemVydaj),
                .KodMeny = z.kodMeny.ToString(),
                .KurzPrepoctu = z.kurzPrepoctu,
                .DruhDokladu = z.druhDokladu,
                .CisloDokladu = z.cisloDokladu,
                .Nezaradeny = z.nezaradeny,
                .Datum = z.datum,
                .PoradoveCislo = z.poradoveCislo,
                .Text = z.text,
                .Pokladna = z.pokladna,
                .Adresant = z.adresant
            }

    End Function

    ''' <summary>
    ''' Takes the same tuple shape as the overload above and maps it the same way, including the
    ''' `UvMajetokDoUzZroj` base swap. Because it has a different name, both methods can exist with
    ''' an identical parameter type. Any change to the mapping has to be made in both places to keep
    ''' the rows consistent.
    ''' </summary>
    Private Function GetDokladCopy2(z As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Integer, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String)) As Data.tTlacakPenaznyDennikDoklad

        ' Field for field the same as the `GetDokladCopy` body above, so `Poradie` ranks and the
        ' base swap give identical results for identical input.
        Return New Data.tTlacakPenaznyDennikDoklad(UnitOfWorkEcoSun) With
            {
                .Prijem = z.prijem,
                .PrijemCM = z.prijemCM,
                .PrijemZakladDane = If(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, z.vydaj, z.prijemZakladDane),
                .Vydaj = z.vydaj,
                .VydajCM = z.vydajCM,
                .VydajZakladDane = If(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, z.prijem, z.vydajZakladDane),
                .Polozka = z.polozka,
                .Poradie = If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrevodNaDalsieZucObdobie, 1,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrijate, 2,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrevodyUctovLStavu, 3,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPoplatky, 4,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, 5, 6))))),
                .HS = z.hs,
                .hsCislo = z.hsCislo,
                .Zakazka = z.zakazka,
                .PohybClenenie = z.pohybClenenie,
                .DruhPohybu = z.druhPohybu,
                .StlpecPohybu = EnumHelper.GetDescription(z.stlpecPohybu),
                .NazovPohybu = z.pohybClenenieNazovPohybu,
                .PrijemVydaj = z.prijemVydaj.ToString(),
                .PrijemVydajDescription = EnumHelper.GetDescription(z.prijemVydaj),
                .KodMeny = z.kodMeny.ToString(),
                .KurzPrepoctu = z.kurzPrepoctu,
                .DruhDokladu = z.druhDokladu,
                .CisloDokladu = z.cisloDokladu,
                .Nezaradeny = z.nezaradeny,
                .Datum = z.datum,
                .PoradoveCislo = z.poradoveCislo,
                .Text = z.text,
                .Pokladna = z.pokladna,
                .Adresant = z.adresant
            }

    End Function

    ''' <summary>
    ''' Overload for a tuple in which every amount, including `prijemZakladDane`, is `Decimal`. Both
    ''' tax bases are copied as given, even for `UvMajetokDoUzZroj`, so an asset row built here
    ''' keeps prijem-side and vydaj-side bases on their own sides. Only `Poradie` is derived.
    ''' </summary>
    Private Function GetDokladCopy(z As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String)) As Data.tTlacakPenaznyDennikDoklad

        ' Apart from the direct base copy, the assignments match the swapping overloads: the same
        ' rank table, the same enum-to-text conversions and the same `kodMeny.ToString`
        ' precondition.
        Return New Data.tTlacakPenaznyDennikDoklad(UnitOfWorkEcoSun) With
            {
                .Prijem = z.prijem,
                .PrijemCM = z.prijemCM,
                .PrijemZakladDane = z.prijemZakladDane,
                .Vydaj = z.vydaj,
                .VydajCM = z.vydajCM,
                .VydajZakladDane = z.vydajZakladDane,
                .Polozka = z.polozka,
                .Poradie = If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrevodNaDalsieZucObdobie, 1,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrijate, 2,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrevodyUctovLStavu, 3,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPoplatky, 4,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, 5, 6))))),
                .HS = z.hs,
                .hsCislo = z.hsCislo,
                .Zakazka = z.zakazka,
                .PohybClenenie = z.pohybClenenie,
                .DruhPohybu = z.druhPohybu,
                .StlpecPohybu = EnumHelper.GetDescription(z.stlpecPohybu),
                .NazovPohybu = z.pohybClenenieNazovPohybu,
                .PrijemVydaj = z.prijemVydaj.ToString(),
                .PrijemVydajDescription = EnumHelper.GetDescription(z.prijemVydaj),
                .KodMeny = z.kodMeny.ToString(),
                .KurzPrepoctu = z.kurzPrepoctu,
                .DruhDokladu = z.druhDokladu,
                .CisloDokladu = z.cisloDokladu,
                .Nezaradeny = z.nezaradeny,
                .Datum = z.datum,
                .PoradoveCislo = z.poradoveCislo,
                .Text = z.text,
                .Pokladna = z.pokladna,
                .Adresant = z.adresant
            }

    End Function

    ''' <summary>
    ''' Overload chosen when `prijemCM` and `vydajCM` arrive as `Integer` and `vydajZakladDane` as
    ''' `Object`. These values are assigned as they come, so any conversion is whatever the target
    ''' property types require, and a `vydajZakladDane` that cannot convert fails at assignment.
    ''' There is no base swap.
    ''' </summary>
    Private Function GetDokladCopy(z As (prijem As Decimal, prijemCM As Integer, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Integer, vydajZakladDane As Object, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String)) As Data.tTlacakPenaznyDennikDoklad

        ' The rank is computed from `prijemVydaj` exactly as in the other builders, so rows from
        ' this overload interleave correctly with rows from the others when sorted by `Poradie`.
        Return New Data.tTlacakPenaznyDennikDoklad(UnitOfWorkEcoSun) With
            {
                .Prijem = z.prijem,
                .PrijemCM = z.prijemCM,
                .PrijemZakladDane = z.prijemZakladDane,
                .Vydaj = z.vydaj,
                .VydajCM = z.vydajCM,
                .VydajZakladDane = z.vydajZakladDane,
                .Polozka = z.polozka,
                .Poradie = If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrevodNaDalsieZucObdobie, 1,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrijate, 2,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrevodyUctovLStavu, 3,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPoplatky, 4,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, 5, 6))))),
                .HS = z.hs,
                .hsCislo = z.hsCislo,
                .Zakazka = z.zakazka,
                .PohybClenenie = z.pohybClenenie,
                .DruhPohybu = z.druhPohybu,
                .StlpecPohybu = EnumHelper.GetDescription(z.stlpecPohybu),
                .NazovPohybu = z.pohybClenenieNazovPohybu,
                .PrijemVydaj = z.prijemVydaj.ToString(),
                .PrijemVydajDescription = EnumHelper.GetDescription(z.prijemVydaj),
                .KodMeny = z.kodMeny.ToString(),
                .KurzPrepoctu = z.kurzPrepoctu,
                .DruhDokladu = z.druhDokladu,
                .CisloDokladu = z.cisloDokladu,
                .Nezaradeny = z.nezaradeny,
                .Datum = z.datum,
                .PoradoveCislo = z.poradoveCislo,
                .Text = z.text,
                .Pokladna = z.pokladna,
                .Adresant = z.adresant
            }

    End Function

    ''' <summary>
    ''' All-`Decimal` counterpart under the `GetDokladCopy2` name. Its mapping is the same as the
    ''' all-`Decimal` `GetDokladCopy`, with no base swap. It overloads the earlier `GetDokladCopy2`
    ''' only through the `Integer` versus `Decimal` type of `prijemZakladDane`.
    ''' </summary>
    Private Function GetDokladCopy2(z As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String)) As Data.tTlacakPenaznyDennikDoklad

        ' The same direct copy as the all-`Decimal` `GetDokladCopy`, including the `Poradie` table
        ' and the `kodMeny` precondition.
        Return New Data.tTlacakPenaznyDennikDoklad(UnitOfWorkEcoSun) With
            {
                .Prijem = z.prijem,
                .PrijemCM = z.prijemCM,
                .PrijemZakladDane = z.prijemZakladDane,
                .Vydaj = z.vydaj,
                .VydajCM = z.vydajCM,
                .VydajZakladDane = z.vydajZakladDane,
                .Polozka = z.polozka,
                .Poradie = If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrevodNaDalsieZucObdobie, 1,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrijate, 2,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPrevodyUctovLStavu, 3,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvPoplatky, 4,
                              If(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, 5, 6))))),
                .HS = z.hs,
                .hsCislo = z.hsCislo,
                .Zakazka = z.zakazka,
                .PohybClenenie = z.pohybClenenie,
                .DruhPohybu = z.druhPohybu,
                .StlpecPohybu = EnumHelper.GetDescription(z.stlpecPohybu),
                .NazovPohybu = z.pohybClenenieNazovPohybu,
                .PrijemVydaj = z.prijemVydaj.ToString(),
                .PrijemVydajDescription = EnumHelper.GetDescription(z.prijemVydaj),
                .KodMeny = z.kodMeny.ToString(),
                .KurzPrepoctu = z.kurzPrepoctu,
                .DruhDokladu = z.druhDokladu,
                .CisloDokladu = z.cisloDokladu,
                .Nezaradeny = z.nezaradeny,
                .Datum = z.datum,
                .PoradoveCislo = z.poradoveCislo,
                .Text = z.text,
                .Pokladna = z.pokladna,
                .Adresant = z.adresant
            }

    End Function

    ''' <summary>
    ''' Builds a journal-book row from a tuple that carries the agenda, the serial number `PC` and
    ''' the column amounts `S014` to `S032`. `S017` is not among them. The agenda decides which
    ''' opening/income/expense column trio gets values.
    ''' </summary>
    Private Function GetKnihaCopyDokladu(z As (prijem As Decimal, PC As Integer, prijemCM As Decimal, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, agenda As Data.tAgendaPenaznyDennik, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, datum As DateTime, text As String, pokladna As String, s014 As Decimal, s015 As Decimal, s016 As Decimal, s018 As Decimal, s019 As Decimal, s020 As Decimal, s021 As Decimal, s022 As Decimal, s023 As Decimal, s024 As Decimal, s025 As Decimal, s026 As Decimal, s027 As Decimal, s028 As Decimal, s029 As Decimal, s030 As Decimal, s031 As Decimal, s032 As Decimal, adresant As String)) As Data.tTlacakPenaznyDennik

        ' `Ciastka` is income plus expense, for example prijem 0 and vydaj 75 give 75. `IIf`
        ' evaluates every argument before choosing, so `z.agenda` must not be Nothing even when a
        ' trio ends up 0. A `Hotovost` agenda fills the `Pokladna` trio and a `Banka` agenda fills
        ' the `Banka` trio. The `Priebezna` trio depends on the `UvMajetokDoUzZroj` category
        ' rather than the agenda, so a cash or bank row of that category fills two trios, both
        ' using `agenda.PocStav` as the opening value.
        Return New Data.tTlacakPenaznyDennik(UnitOfWorkEcoSun) With {
            .Datum = z.datum,
            .PoradCislo = z.PC,
            .DruhDokladu = z.druhDokladu,
            .CisloDokladu = z.cisloDokladu,
            .Text = z.text,
            .PohybClenenie = z.pohybClenenie,
            .DruhPohybu = z.druhPohybu,
            .Agenda = z.agenda,
            .Ciastka = z.prijem + z.vydaj,
            .PokladnaO = IIf(z.agenda.Kod = Data.eJUagenda.Hotovost, z.agenda.PocStav, 0),
            .PokladnaP = IIf(z.agenda.Kod = Data.eJUagenda.Hotovost, z.prijem, 0),
            .PokladnaV = IIf(z.agenda.Kod = Data.eJUagenda.Hotovost, z.vydaj, 0),
            .BankaO = IIf(z.agenda.Kod = Data.eJUagenda.Banka, z.agenda.PocStav, 0),
            .BankaP = IIf(z.agenda.Kod = Data.eJUagenda.Banka, z.prijem, 0),
            .BankaV = IIf(z.agenda.Kod = Data.eJUagenda.Banka, z.vydaj, 0),
            .PriebeznaO = IIf(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, z.agenda.PocStav, 0),
            .PriebeznaP = IIf(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, z.prijem, 0),
            .PriebeznaV = IIf(z.prijemVydaj = Data.eJUprijmyVydavky.UvMajetokDoUzZroj, z.vydaj, 0),
            .S014 = z.s014,
            .S015 = z.s015,
            .S016 = z.s016,
            .S018 = z.s018,
            .S019 = z.s019,
            .S020 = z.s020,
            .S021 = z.s021,
            .S022 = z.s022,
            .S023 = z.s023,
            .S024 = z.s024,
            .S025 = z.s025,
            .S026 = z.s026,
            .S027 = z.s027,
            .S028 = z.s028,
            .S029 = z.s029,
            .S030 = z.s030,
            .S031 = z.s031,
            .S032 = z.s032,
            .NadpisReportu = ""
        }

    End Function

    ''' <summary>
    ''' True when the row has a non-zero VAT coefficient. This is the condition for producing a
    ''' coefficient reduction row with `GetKratenieKoeficientom`.
    ''' </summary>
    Private Shared Function JeKrateniaKoeficientom(x As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String, BezKrateniaZakladu As Boolean, NeuplatnenaDphKoeficient As Decimal, NeuplatnenaDphKratenie As Decimal, Zaklad As Decimal, ZakladPoKrateni As Decimal)) As Boolean

        ' Exact comparison with zero, so even a tiny coefficient such as 0.01 counts.
        Return x.NeuplatnenaDphKoeficient <> 0

    End Function

    ''' <summary>
    ''' True for rows flagged to reduce VAT without reducing the base and carrying a non-zero
    ''' reduction amount.
    ''' </summary>
    Private Shared Function JeKrateniaBezKrateniaZakladu(x As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String, BezKrateniaZakladu As Boolean, NeuplatnenaDphKoeficient As Decimal, NeuplatnenaDphKratenie As Decimal, Zaklad As Decimal, ZakladPoKrateni As Decimal)) As Boolean

        ' `And` does not short-circuit, so both operands are always evaluated. For example, flag
        ' True with reduction 12.50 gives True, and flag True with reduction 0 gives False.
        Return x.BezKrateniaZakladu And x.NeuplatnenaDphKratenie <> 0

    End Function

    ''' <summary>
    ''' The complement of the previous predicate on the flag. For any row with a non-zero reduction,
    ''' exactly one of the two returns True, and both return False when the reduction is 0.
    ''' </summary>
    Private Shared Function JeKrateniaSoZakladom(x As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String, BezKrateniaZakladu As Boolean, NeuplatnenaDphKoeficient As Decimal, NeuplatnenaDphKratenie As Decimal, Zaklad As Decimal, ZakladPoKrateni As Decimal)) As Boolean

        ' `Not` binds tighter than `And`, and the comparison binds tighter than both, so this
        ' reads as (`Not BezKrateniaZakladu`) `And` (`NeuplatnenaDphKratenie <> 0`).
        Return Not x.BezKrateniaZakladu And x.NeuplatnenaDphKratenie <> 0

    End Function

    ''' <summary>
    ''' True only when the base actually changed and neither the original nor the reduced base is
    ''' zero.
    ''' </summary>
    Private Shared Function JeZakladKrateny(x As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String, BezKrateniaZakladu As Boolean, NeuplatnenaDphKoeficient As Decimal, NeuplatnenaDphKratenie As Decimal, Zaklad As Decimal, ZakladPoKrateni As Decimal)) As Boolean

        ' For example, `Zaklad` 100 with `ZakladPoKrateni` 60 gives True. `Zaklad` 100 with 100
        ' gives False because nothing changed, and 100 with 0 gives False because the reduced base
        ' is zero.
        Return x.Zaklad - x.ZakladPoKrateni <> 0 And x.Zaklad <> 0 And x.ZakladPoKrateni <> 0

    End Function

    ''' <summary>
    ''' Reshapes a coefficient row into the `Integer`-base tuple used by the swapping document
    ''' builders. The movement fields, meaning name, kind, column and category, come from the
    ''' separate `pohybClenenie` argument, not from `x`. That argument must not be Nothing because
    ''' its members are read directly.
    ''' </summary>
    Private Shared Function GetKratenieKoeficientom(x As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String, BezKrateniaZakladu As Boolean, NeuplatnenaDphKoeficient As Decimal, NeuplatnenaDphKratenie As Decimal, Zaklad As Decimal, ZakladPoKrateni As Decimal), pohybClenenie As Data.tPohybCleneniePenaznyDennik) As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Integer, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String)

        ' `prijemZakladDane` is fixed at 0, `vydajZakladDane` takes the coefficient, `hsCislo` is
        ' Nothing when `hs` is Nothing, and the text becomes a fixed label. If
        ' `pohybClenenie.PrijemVydaj` is `UvMajetokDoUzZroj`, the later base swap moves the prijem
        ' amount into the expense base.
        Return (x.prijem, x.prijemCM, 0, x.vydaj, x.vydajCM, x.NeuplatnenaDphKoeficient, x.polozka, x.hs, x.hs?.Cislo, x.zakazka, pohybClenenie, pohybClenenie.NazovPohybu, pohybClenenie.DruhPohybu, pohybClenenie.StlpecPohybu, pohybClenenie.PrijemVydaj, x.kodMeny, x.kurzPrepoctu, x.druhDokladu, x.cisloDokladu, x.nezaradeny, x.datum, x.poradoveCislo, "Krátenie dph koeficientom", x.pokladna, x.adresant)

    End Function

    ''' <summary>
    ''' Same reshaping as the coefficient builder, for rows where VAT is reduced without reducing
    ''' the base. The movement fields again come from the `pohybClenenie` argument.
    ''' </summary>
    Private Shared Function GetKratenieBezKrateniaZakladu(x As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Decimal, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String, BezKrateniaZakladu As Boolean, NeuplatnenaDphKoeficient As Decimal, NeuplatnenaDphKratenie As Decimal, Zaklad As Decimal, ZakladPoKrateni As Decimal), pohybClenenie As Data.tPohybCleneniePenaznyDennik) As (prijem As Decimal, prijemCM As Decimal, prijemZakladDane As Integer, vydaj As Decimal, vydajCM As Decimal, vydajZakladDane As Decimal, polozka As Integer, hs As Data.tHS, hsCislo As String, zakazka As Data.tPripad, pohybClenenie As Data.tPohybCleneniePenaznyDennik, pohybClenenieNazovPohybu As String, druhPohybu As String, stlpecPohybu As Data.eJUpohyb, prijemVydaj As Data.eJUprijmyVydavky, kodMeny As Object, kurzPrepoctu As Decimal, druhDokladu As String, cisloDokladu As Long, nezaradeny As Boolean, datum As DateTime, poradoveCislo As Integer, text As String, pokladna As String, adresant As String)

        ' The only differences from the coefficient version are that `vydajZakladDane` takes
        ' `NeuplatnenaDphKratenie` and that the fixed text label is different. For example, a
        ' reduction of 12.50 becomes a row with expense base 12.50 and income base 0 before any
        ' category swap.
        Return (x.prijem, x.prijemCM, 0, x.vydaj, x.vydajCM, x.NeuplatnenaDphKratenie, x.polozka, x.hs, x.hs?.Cislo, x.zakazka, pohybClenenie, pohybClenenie.NazovPohybu, pohybClenenie.DruhPohybu, pohybClenenie.StlpecPohybu, pohybClenenie.PrijemVydaj, x.kodMeny, x.kurzPrepoctu, x.druhDokladu, x.cisloDokladu, x.nezaradeny, x.datum, x.poradoveCislo, "Krátenie dph bez krátenia základu", x.pokladna, x.adresant)

    End Function

End Class
End Namespace

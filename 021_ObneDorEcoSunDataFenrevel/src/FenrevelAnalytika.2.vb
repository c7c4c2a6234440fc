' Builds an "order fulfilment as of a date" table for received or issued orders from preloaded
' historical rows, and provides shared helpers for that kind of calculation. These helpers match
' delivered cards to ordered ones, classify deliveries, parse numbers, roll a current value back
' through audit change texts, check whether the audit covers the last change, and compute a
' remainder. Vytvor needs data.HistorickeObjednavkyNacitane set and only emits rows whose item is
' among today's selection from FenrevelAnalytikaVypocty.Vyber.
Imports System.Globalization
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

''' <summary>Historické vybavenie zo spätného prepočtu k dátumu filtra.</summary>
Public Class FenrevelAnalytikaHistorickeVybavenie
    Public Property Polozka As FenrevelAnalytikaPolozka
    Public Property Datum As Date
    ''' <summary>
    ''' Null in the nullable amounts means undetermined, not zero; Vytvor writes such values as
    ''' DBNull.
    ''' </summary>
    Public Property Objednane As Decimal?
    Public Property PocStav As Decimal?
    Public Property Dodania As Decimal
    Public Property Korekcia As Decimal?
    Public Property Zostava As Decimal?
    ''' <summary>
    ''' Vytvor shows a null status as "Neurčený".
    ''' </summary>
    Public Property Stav As String
    Public Property Dovod As String
End Class

''' <summary>Výpočet vybavenia objednávok k dátumu zo spätného prepočtu dodaní a dostupného auditu zmien.</summary>
Public NotInheritable Class FenrevelAnalytikaHistorickeObjednavky
    ''' <summary>
    ''' Private constructor: the class only exposes shared members.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Identical cards always match; otherwise a match needs every condition: summary order,
    ''' variant and PE flags, a non-empty ordered card that is the delivered card's parent, and
    ''' non-empty, equal catalog parent, warehouse and unit.
    ''' </summary>
    Public Shared Function ZodpovedaKarta(objednana As Guid, dodana As Guid, sumarna As Boolean, jeVariant As Boolean, pe As Boolean, rodicKarty As Guid, rodicKatalogu As Guid, katalogObj As Guid, skladObj As Guid, skladDod As Guid, mjObj As Guid, mjDod As Guid) As Boolean
        If objednana = dodana Then Return True
        Return sumarna AndAlso jeVariant AndAlso pe AndAlso objednana <> Guid.Empty AndAlso rodicKarty = objednana AndAlso katalogObj <> Guid.Empty AndAlso rodicKatalogu = katalogObj AndAlso skladObj <> Guid.Empty AndAlso skladObj = skladDod AndAlso mjObj <> Guid.Empty AndAlso mjObj = mjDod
    End Function

    ''' <summary>
    ''' A movement counts as a delivery when it has the DL flag, or when it is retired and the
    ''' special retirement rule applies.
    ''' </summary>
    Public Shared Function JeDodanie(dl As Boolean, vyradeny As Boolean, osobitneVyradenie As Boolean) As Boolean
        Return dl OrElse (vyradeny AndAlso osobitneVyradenie)
    End Function

    ''' <summary>
    ''' Null becomes empty and fails; a comma is turned into a dot, so "1,5" parses as 1.5. Only a
    ''' sign and decimal point are allowed, so "1 000" or "1e3" fail.
    ''' </summary>
    Public Shared Function SkusCislo(text As String, ByRef hodnota As Decimal) As Boolean
        Return Decimal.TryParse(
            (If(text, String.Empty)).Trim().Replace(",", "."),
            NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint,
            CultureInfo.InvariantCulture,
            hodnota)
    End Function

    ''' <summary>
    ''' Starting from the trimmed current value, walks changes in the given order. In each change, a
    ''' line "Name: X [Y]" with a listed name must have X equal to the running value, and Y becomes
    ''' the new running value. Example: current "10" and "Množstvo: 10 [8]" give "8".
    ''' </summary>
    Public Shared Function SkusTextPredZmenami(aktualne As String, nazvy As IEnumerable(Of String), zmeny As IEnumerable(Of String), ByRef povodne As String, Optional ciselne As Boolean = False) As Boolean
        povodne = (If(aktualne, String.Empty)).Trim()
        For Each zmena In zmeny
            Dim zodpoveda = False
            ' Lines are split on LF only; Trim drops a trailing CR.
            For Each riadok In (If(zmena, String.Empty)).Split(ChrW(10))
                Dim normalizovany = riadok.Trim()
                Dim uvodzovka = normalizovany.IndexOf(": ", StringComparison.Ordinal)
                If uvodzovka < 0 OrElse Not nazvy.Contains(normalizovany.Substring(0, uvodzovka)) Then
                    Continue For
                End If
                ' A second matching line in one change is ambiguous, so the whole rollback fails.
                If zodpoveda Then Return False
                zodpoveda = True
                Dim sKarta = normalizovany.LastIndexOf(" [", StringComparison.Ordinal)
                ' The bracket must start after ": " and the line must end with "]", otherwise the
                ' change is unreadable.
                If sKarta < uvodzovka + 2 OrElse Not normalizovany.EndsWith("]", StringComparison.Ordinal) Then Return False
                Dim staraHodnota = normalizovany.Substring(uvodzovka + 2, sKarta - uvodzovka - 2).Trim()
                Dim novaHodnota = normalizovany.Substring(sKarta + 2, normalizovany.Length - sKarta - 3).Trim()
                If ciselne Then
                    Dim cistaHodnota As Decimal
                    Dim cisloNavratovejZmeny As Decimal
                    Dim cisloHodnoty As Decimal
                    ' Numeric mode compares values within 1e-9, so "10.0" matches "10".
                    If Not SkusCislo(staraHodnota, cistaHodnota) OrElse Not SkusCislo(povodne, cisloNavratovejZmeny) OrElse Not SkusCislo(novaHodnota, cisloHodnoty) OrElse Math.Abs(cistaHodnota - cisloNavratovejZmeny) > 0.000000001D Then Return False
                ElseIf staraHodnota <> povodne Then
                    Return False
                End If
                povodne = novaHodnota
            Next
        Next
        ' Also true when no line matched; povodne then stays the current value.
        Return True
    End Function

    ''' <summary>
    ''' Formats the current amount invariantly, rolls it back in numeric mode, and returns null if
    ''' the chain breaks or the result isn't numeric.
    ''' </summary>
    Public Shared Function CisloPredZmenami(aktualne As Decimal, nazvy As IEnumerable(Of String), zmeny As IEnumerable(Of String)) As Decimal?
        Dim povodne As String = Nothing
        Dim cislo As Decimal
        If Not SkusTextPredZmenami(aktualne.ToString(CultureInfo.InvariantCulture), nazvy, zmeny, povodne, True) OrElse
           Not SkusCislo(povodne, cislo) Then
            Return Nothing
        End If
        Return cislo
    End Function

    Public Shared Function AuditPokryvaZmenu(poslednaZmena As Date, kuDnu As Date, najnovsiAudit As Date?) As Boolean
        ' A year up to 1900 is treated as no recorded change; then only a request for today counts
        ' as covered.
        If poslednaZmena.Year <= 1900 Then Return kuDnu.Date = Today
        ' Covered if the last change is before the end of the target day, or the newest audit is
        ' at most 2 seconds older than it. Example: audit 09:59:59, change 10:00:01 passes.
        Return poslednaZmena < kuDnu.Date.AddDays(1) OrElse
               (najnovsiAudit.HasValue AndAlso najnovsiAudit.Value.AddSeconds(2) >= poslednaZmena)
    End Function

    ''' <summary>
    ''' Null if any input besides deliveries is undetermined, and 0 for inactive items. Otherwise
    ''' ordered − opening − deliveries − correction, floored at 0 for positive orders unless the
    ''' code is ".". Example: 10 − 2 − 5 − 4 = −1 gives 0.
    ''' </summary>
    Public Shared Function Zostatok(objednane As Decimal?, pocStav As Decimal?, dodania As Decimal, korekcia As Decimal?, kod As String, neaktivna As Boolean) As Decimal?
        If Not objednane.HasValue OrElse Not pocStav.HasValue OrElse Not korekcia.HasValue Then Return Nothing
        If neaktivna Then Return 0D
        Dim zostatokHodnota = objednane.Value - pocStav.Value - dodania - korekcia.Value
        If objednane.Value > 0D AndAlso kod <> "." Then zostatokHodnota = Math.Max(0D, zostatokHodnota)
        Return zostatokHodnota
    End Function

    Public Shared Function Vytvor(data As FenrevelAnalytikaData, filter As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
        Const PrefixStavAScenar As String = "Staršie neprenesené objednávky majú údaje iba ku koncu svojho posledného načítaného roka; dátum pri riadku je hranica dostupných údajov, nie stav v neskoršom roku."
        If filter.Zdroj <> FenrevelAnalytikaZdroj.ObjednavkyPrijate AndAlso filter.Zdroj <> FenrevelAnalytikaZdroj.ObjednavkyVystavene Then Throw New ArgumentException("Historické vybavenie používa prijaté alebo vystavené objednávky.")
        If Not data.HistorickeObjednavkyNacitane Then Throw New ArgumentException("Pre vybavenie k dátumu znova načítajte dodania a dostupné zmeny objednávok.")
        Dim vysledok = New FenrevelAnalytikaVysledok With {.Nazov = "Vybavenie objednávok k dátumu"}
        ' _Kluc holds the same key used for Detaily, which links a row to its item.
        For Each nazovStlpca In New String() {"_Kluc", "Skupina", "Rok", "Doklad", "Partner", "Sklad", "MJ", "Stav k dátumu", "Dôvod / presnosť"}
            vysledok.Tabulka.Columns.Add(nazovStlpca, GetType(String))
        Next
        vysledok.Tabulka.Columns.Add("Dátum stavu", GetType(Date))
        For Each nazov In New String() {"Objednané k dátumu", "Prenesené dodania", "Dodané do dátumu v roku", "Ručná korekcia k dátumu", "Zostáva k dátumu", "Zostáva dnes"}
            vysledok.Tabulka.Columns.Add(nazov, GetType(Decimal))
        Next
        ' Only items still selected today by the current filter are reported.
        Dim vybraneDnes = New HashSet(Of FenrevelAnalytikaPolozka)(FenrevelAnalytikaVypocty.Vyber(data, filter))
        For Each h In data.HistorickeObjednavky.Where(Function(x) vybraneDnes.Contains(x.Polozka))
            Dim p = h.Polozka
            ' Year plus item Oid keeps keys distinct across years.
            Dim kluc = p.Doklad.Rok & "|" & p.Oid.ToString()
            ' Nullable amounts go through Db. The last column is today's Nevybavene, for
            ' comparison.
            vysledok.Tabulka.Rows.Add(kluc, p.Kod & " " & p.Produkt, p.Doklad.Rok, p.Doklad.Cislo, p.Doklad.Partner, p.Sklad, p.MJ, If(h.Stav, "Neurčený"), h.Dovod, h.Datum, Db(h.Objednane), Db(h.PocStav), h.Dodania, Db(h.Korekcia), Db(h.Zostava), p.Nevybavene)
            vysledok.Detaily(kluc) = New List(Of FenrevelAnalytikaPolozka) From {p}
        Next
        vysledok.Poznamka = "Výpočet pre dnes existujúce objednávky, podľa dátumu dnes evidovaných fyzických DL a dostupných zmien. Prenesené dodania obsahujú predchádzajúce roky; pripočítajú sa iba dodania príslušného roka do zvoleného dňa. Objednané množstvo, počiatočné dodania, korekcia a stav sa vracajú z dostupného auditu po dátume. Pri chýbajúcom/archivovanom audite, nečitateľnej alebo nenadväzujúcej zmene, zmene MJ/karty či neobnovenej odvolávke zostáva výsledok prázdny s dôvodom. Sleduje rovnaké osobitné pravidlá ako prepočet OBJ: pri Trebore/Garvavanu aj vyradené pohyby bez DL, pri Horských dielňach rámcová OBJ aj množstvo odvolávok a sumárna OV konzistentné PE varianty rovnakého skladu a MJ. Odvolávka sa od rámcovej odčíta pri evidovanom objednaní, jej následný príjem ju neodpočíta druhýkrát. Rozdiel celoročných povolených dodaní/odvolávok a uloženého dodaného množstva zablokuje konečný zostatok. Neurčený zostatok nie je nula. Identifikačné údaje a filter dátumu vytvorenia používajú dnešnú hlavičku, detail je dnešná položka. Neobnovuje vymazané objednávky/položky ani kompletný archív vtedy zapísaných dát; spätne zapísaný či zmenený DL môže meniť historické dodania. Celkový súčet rôznych MJ sa nepoužíva."
        ' The explanatory note is added only when some included row's date falls before the filter
        ' end date.
        If data.HistorickeObjednavky.Any(Function(h) vybraneDnes.Contains(h.Polozka) AndAlso h.Datum.Date < filter.DatumDo.Date) Then vysledok.Poznamka &= Environment.NewLine & PrefixStavAScenar
        If data.Upozornenia.Count > 0 Then vysledok.Poznamka &= Environment.NewLine & String.Join(Environment.NewLine, data.Upozornenia)
        Return vysledok
    End Function

    ''' <summary>
    ''' Maps null to DBNull so DataTable cells stay empty instead of zero.
    ''' </summary>
    Private Shared Function Db(hodnota As Decimal?) As Object
        If hodnota.HasValue Then Return hodnota.Value
        Return DBNull.Value
    End Function
End Class

' Builds and checks the GS1 numbers printed on pallet labels: SSCC-18 codes, GTIN-14 values and
' their mod-10 check digits. KontrolnaCislica supplies the check digit used by JePlatny and
' Vytvor. Vytvor composes one SSCC from a company prefix and a serial number. Priprav numbers
' pallets that have no SSCC, continuing a counter kept in a tSsccRad object in the settings' unit
' of work. NacitajObsah derives label content from a pallet through a chain of fallback sources,
' while ChybaEtikety validates content entered by hand on the pallet.
Imports System.Text
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

'''<summary>Pomocné funkcie pre SSCC a GS1 kódy paletových etikiet.</summary>
Public NotInheritable Class SsccCisla

  '''<summary>Minimálny počet číslic GS1 firemného prefixu (napr. <c>9501101</c>).</summary>
  Public Const MinDlzkaPrefixu As Integer = 4
  '''<summary>Maximálny počet číslic GS1 firemného prefixu.</summary>
  Public Const MaxDlzkaPrefixu As Integer = 12

  ''' <summary>
  ''' The private constructor prevents instances; every member is Shared.
  ''' </summary>
  Private Sub New()
  End Sub

  '''<summary>Overí, že text obsahuje práve N číslic 0–9.</summary>
  '''<param name="text">Text na kontrolu.</param>
  '''<param name="dlzka">Požadovaná dĺžka.</param>
  Public Shared Function JeCiselny(ByVal text As String, ByVal dlzka As Integer) As Boolean
    ' The null test short-circuits before Length is read. All returns True on an empty string, so
    ' ("", 0) passes. Example: ("0123", 4) is True and ("12a4", 4) is False.
    Return Not text Is Nothing AndAlso text.Length = dlzka AndAlso text.All(Function(c) c >= "0"c AndAlso c <= "9"c)
  End Function

  '''<summary>Vypočíta kontrolnú číslicu GS1 metódou pre predchádzajúce cifry.</summary>
  '''<param name="text">Všetky cifry okrem kontrolnej.</param>
  Public Shared Function KontrolnaCislica(ByVal text As String) As Integer
    ' Passing the text's own length makes JeCiselny act as a pure digits-only test.
    If String.IsNullOrEmpty(text) OrElse Not JeCiselny(text, text.Length) Then
      Throw New ArgumentException("Kód musí obsahovať iba číslice.")
    End If

    Dim sucet As Integer
    ' Weights start at 3 on the rightmost digit and alternate 3, 1 leftwards. Example "123": 3*3 +
    ' 2*1 + 1*3 = 14, giving check digit 6, so "1236" is valid.
    For i As Integer = text.Length - 1 To 0 Step -1
      sucet += (AscW(text(i)) - AscW("0"c)) * If((text.Length - 1 - i) Mod 2 = 0, 3, 1)
    Next
    ' The outer Mod 10 turns a sum that is already a multiple of ten into 0 rather than 10.
    ' Example: a sum of 20 gives 0.
    Return (10 - sucet Mod 10) Mod 10
  End Function

  '''<summary>Overí GS1 kód vrátane kontrolnej číslice.</summary>
  '''<param name="text">Kód na kontrolu.</param>
  '''<param name="dlzka">Celková dĺžka kódu.</param>
  Public Shared Function JePlatny(ByVal text As String, ByVal dlzka As Integer) As Boolean
    ' Requiring dlzka >= 2 leaves at least one data digit, because KontrolnaCislica throws on
    ' empty text. The computed digit is then compared with the numeric value of the last
    ' character.
    Return dlzka >= 2 AndAlso JeCiselny(text, dlzka) AndAlso KontrolnaCislica(text.Substring(0, dlzka - 1)) = AscW(text(dlzka - 1)) - AscW("0"c)
  End Function

  '''<summary>Vráti text chyby GS1 prefixu alebo Nothing, ak je prefix platný.</summary>
  '''<param name="prefix">Firemný prefix GS1.</param>
  Public Shared Function ChybaPrefixu(ByVal prefix As String, Optional ByVal povolitPrazdny As Boolean = False) As String
    ' Empty input is accepted only when povolitPrazdny is set; otherwise it falls through to the
    ' error text.
    If povolitPrazdny AndAlso String.IsNullOrEmpty(prefix) Then Return Nothing
    If Not String.IsNullOrEmpty(prefix) AndAlso prefix.Length >= MinDlzkaPrefixu AndAlso prefix.Length <= MaxDlzkaPrefixu AndAlso JeCiselny(prefix, prefix.Length) Then Return Nothing
    Return "GS1 firemný prefix musí obsahovať 4 až 12 číslic (0–9). Zadajte pridelený firemný prefix GS1, nie GTIN alebo GLN."
  End Function

  ''' <summary>Vytvorí SSCC z GS1 prefixu, poradového čísla a vypočítanej kontrolnej číslice.</summary>
  ''' <param name="prefix">GS1 firemný prefix, napr. 9501101.</param>
  ''' <param name="cislo">Poradové číslo, ktoré sa doplní zľava nulami.</param>
  Public Shared Function Vytvor(ByVal prefix As String, ByVal cislo As Long) As String
    ' An invalid prefix aborts with the prefix message plus the location of the setting.
    Dim chyba = ChybaPrefixu(prefix)
    If Not chyba Is Nothing Then Throw New ExceptionValidaciaCommit(chyba & " Nastavenie je v OASIS – Špeciálne – Palety a SSCC.")

    ' InvariantCulture keeps the text free of group separators.
    Dim ciastkovyKod = cislo.ToString(Globalization.CultureInfo.InvariantCulture)
    ' An SSCC has 18 digits: the extension digit, the prefix, the serial and the check digit. That
    ' leaves 16 - prefix length digits for the serial. Example: a 7-digit prefix allows serials up
    ' to 999999999.
    If cislo < 1 OrElse ciastkovyKod.Length > 16 - prefix.Length Then Throw New ExceptionValidaciaCommit("Číselný rad SSCC je vyčerpaný alebo má neplatné počiatočné číslo.")

    ' The extension digit is always 0. Example: prefix 9501101 and serial 42 give 0 9501101
    ' 000000042, which is 17 digits before the check digit is appended.
    Dim sscc = "0" & prefix & ciastkovyKod.PadLeft(16 - prefix.Length, "0"c)
    Return sscc & KontrolnaCislica(sscc).ToString(Globalization.CultureInfo.InvariantCulture)
  End Function

  ''' <summary>Doplní SSCC všetkým palet zoradeným podľa Poradie. Chýbajúcim palete prideľuje za sebou idúce čísla; paletám s už zadaným SSCC ponechá ich hodnotu.</summary>
  ''' <param name="palety">Palety dodacieho listu.</param>
  ''' <param name="nastavenia">Globálne nastavenia OASIS s prefixom, prvým číslom a položkou posledného prideleného SSCC.</param>
  ''' <returns>Počet palet, ktorým bolo vygenerované nové SSCC.</returns>
  Public Shared Function Priprav(ByVal palety As IEnumerable(Of tDlPaleta), ByVal nastavenia As tNastaveniaOasisGlobal) As Integer
    ' Only pallets with an empty SSCC are taken, and existing codes stay untouched. Distinct drops
    ' repeated references, and sorting by Poradie makes the serials follow pallet order.
    Dim bezSsccPaletam = (From p In palety Where String.IsNullOrEmpty(p.SSCC) Distinct).OrderBy(Function(p) p.Poradie).ToList
    ' Returning early means nastavenia may be Nothing when there is nothing to number.
    If bezSsccPaletam.Count = 0 Then Return 0

    If nastavenia Is Nothing Then Throw New ExceptionValidaciaCommit("Nie sú dostupné globálne nastavenia OASIS pre číslovanie SSCC.")
    ' The counter object is looked up by a fixed key and is Nothing on first use.
    Dim rad = nastavenia.Uow.GetObjectByKey(Of tSsccRad)(tSsccRad.Kluc)
    If nastavenia.SsccPrveCislo < 0 Then Throw New ExceptionValidaciaCommit("Prvé poradové číslo SSCC nesmie byť záporné.")
    ' The next serial is the larger of the last used serial + 1 and the configured first number,
    ' floored at 1. Example: last 41 with first 100 gives 100. Last 150 gives 151. With no counter
    ' yet, the result is Max(1, SsccPrveCislo).
    Dim cislo = Math.Max((If(rad?.PosledneCislo, 0) + 1), Math.Max(1, nastavenia.SsccPrveCislo))

    '** overím prefix a rad pred vlastným vytvorením všetkých SSCC, aby export neprinesol čiastočne zapísaný stav
    Vytvor(nastavenia.SsccGs1Prefix, cislo + bezSsccPaletam.Count - 1)
    ' Every pallet must pass the unit-of-work, document-type and lock checks before any SSCC is
    ' written. This way a single bad pallet stops the whole batch.
    For Each paleta In bezSsccPaletam
      If paleta.Uow IsNot nastavenia.Uow Then Throw New ArgumentException("Palety a nastavenia musia patriť do rovnakej UOW.")
      If paleta.IsDeleted OrElse paleta.Doklad Is Nothing OrElse paleta.Doklad.IsDeleted OrElse Not paleta.Doklad.DL OrElse paleta.Doklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then Throw New ExceptionValidaciaCommit("SSCC je možné prideliť iba palete dodacieho listu.")
      If paleta.Doklad.ZakazanySave OrElse paleta.AplikaciaDataEcoSun.JeZamknutyRokPreAplikaciu(paleta.Doklad.ClassInfo) Then Throw New ExceptionValidaciaCommit("Na tomto doklade nie je povolené prideliť nové SSCC. Už pridelené kódy možno opakovane tlačiť.")
    Next

    ' The counter is created only after all checks pass. It uses the same fixed key and the
    ' settings' unit of work.
    If rad Is Nothing Then rad = New tSsccRad(nastavenia.Uow) With {.Oid = tSsccRad.Kluc}
    For Each paleta In bezSsccPaletam
      ' The counter advances with each pallet, so it ends on the last serial assigned. Nothing
      ' here commits; the changes stay in the unit of work.
      paleta.SSCC = Vytvor(nastavenia.SsccGs1Prefix, cislo)
      rad.PosledneCislo = cislo
      cislo += 1
    Next
    Return bezSsccPaletam.Count
  End Function

  ''' <summary>Vracia len sformátovaný GTIN-14 z existujúceho EAN-8/12/13/14, inak prázdny reťazec.</summary>
  Public Shared Function GtinZExistujucehoEan(ByVal ean As String) As String
    ' Nothing becomes an empty string, and surrounding spaces are removed.
    ean = If(ean, "").Trim
    ' Lengths 8, 12, 13 and 14 with a valid check digit are accepted. Zero-padding to 14 keeps the
    ' check digit valid because leading zeros add nothing to the weighted sum. Example: 96385074
    ' becomes 00000096385074.
    If New Integer() {8, 12, 13, 14}.Contains(ean.Length) AndAlso JePlatny(ean, ean.Length) Then Return ean.PadLeft(14, "0"c)
    Return ""
  End Function

  '''<summary>Načíta zjednodušený obsah jednodruhovej palety alebo rozoznaný pre dôvod vynechania etikety.</summary>
  Public Shared Function NacitajObsah(ByVal paleta As tDlPaleta) As UdajeObsahuEtikety
    Dim mj As tMjPV
    Dim udaje = New UdajeObsahuEtikety

    'Preferovane pouzije ulozeny gtin balenia + pocet (1:1 k pretlacovej etikete)

    If Not String.IsNullOrEmpty(paleta.GtinObsahu) Then
      ' A GTIN stored on the pallet takes precedence and is returned as is. ChybaEtikety is where
      ' these stored fields get validated.
      udaje.Gtin = paleta.GtinObsahu
      udaje.Pocet = paleta.PocetBaleni
      udaje.Sarza = paleta.SarzaEtikety
      udaje.Datum = paleta.MinimalnaTrvanlivost
      Return udaje
    End If


    ' Only live items with a document line and a positive quantity count as content.
    Dim polozky = paleta.Polozky.Where(Function(p) Not p.IsDeleted AndAlso Not p.PolozkaDokladu Is Nothing AndAlso p.Mnozstvo > 0).ToList
    If polozky.Count = 0 Then Return New UdajeObsahuEtikety With {.Dovod = "Paleta nemá priradený obsah."}
    If polozky.Any(Function(p) p.PolozkaDokladu.Katalog Is Nothing) Then Return New UdajeObsahuEtikety With {.Dovod = "Položka obsahu nemá katalógovú kartu."}
    Dim celkoveMnozstvo = polozky.Sum(Function(p) p.Mnozstvo)

    ' More than one distinct catalog Oid means a mixed pallet with no common GTIN.
    Dim odlisneDruhy = polozky.Select(Function(p) p.PolozkaDokladu.Katalog.Oid).Distinct.Count
    Dim druhKatalog = polozky(0).PolozkaDokladu.Katalog
    If odlisneDruhy <> 1 Then
      Dim rozneDruhyMJ = polozky(0).PolozkaDokladu.Katalog.MJ
      ' A mixed pallet still gets a count when all items share one unit object and the total is a
      ' whole number up to 99999999. Gtin stays empty.
      If Not rozneDruhyMJ Is Nothing AndAlso polozky.All(Function(p) p.PolozkaDokladu.Katalog.MJ Is rozneDruhyMJ) AndAlso celkoveMnozstvo <= 99999999 AndAlso celkoveMnozstvo = Decimal.Truncate(celkoveMnozstvo) Then udaje.Pocet = Convert.ToInt32(celkoveMnozstvo)
      udaje.Dovod = "Paleta obsahuje rôzne druhy tovaru; nemá jeden spoločný GTIN."
      Return udaje
    End If


    mj = polozky(0).PolozkaDokladu.MJPV

    ' The package GTIN is used only when every item shares one package-type unit with a positive
    ' constant. The quantity is then converted with PrepocitajMJ. If the converted value is not a
    ' whole number from 1 to 99999999, the original units and GTIN search are kept.
    If Not mj Is Nothing AndAlso mj.Typ = eTypMJ.Balenie AndAlso mj.Konstanta > 0 AndAlso polozky.All(Function(p) p.PolozkaDokladu.MJPV Is mj) Then
      Dim baleniovyGtin = GtinZExistujucehoEan(mj.Ean)
      If Not baleniovyGtin = "" Then
        Dim pocetBaleni = mj.PrepocitajMJ(celkoveMnozstvo, True)
        If pocetBaleni > 0 AndAlso pocetBaleni <= 99999999 AndAlso pocetBaleni = Decimal.Truncate(pocetBaleni) Then
          udaje.Gtin = baleniovyGtin
          celkoveMnozstvo = pocetBaleni
        End If
      End If
    End If

    ' Fallback order: the catalog GTIN, then the catalog EAN.
    If udaje.Gtin = "" Then
      udaje.Gtin = GtinZExistujucehoEan(druhKatalog.GTIN)
      If udaje.Gtin = "" Then udaje.Gtin = GtinZExistujucehoEan(druhKatalog.EAN)
    End If
    If udaje.Gtin = "" Then
      ' Stock card EANs are used only if exactly one distinct valid value exists. Several distinct
      ' values return a fresh object carrying only the reason.
      Dim skladoveGtiny = polozky.Select(Function(p) GtinZExistujucehoEan(p.PolozkaDokladu.SkladKarta?.EAN)).Where(Function(x) Not x = "").Distinct.ToList
      If skladoveGtiny.Count = 1 Then udaje.Gtin = skladoveGtiny(0) Else If skladoveGtiny.Count > 1 Then Return New UdajeObsahuEtikety With {.Dovod = $"Katalógová karta {druhKatalog.CisloNazov} má na skladových kartách rôzne EANy; zvoľte hlavný GTIN/EAN na katalógovej karte."}
    End If

    If udaje.Gtin = "" Then
      ' The last source is the catalog's non-deleted additional EANs, with the same one-value
      ' rule.
      Dim gtiny = druhKatalog.EANy.Cast(Of tEANKarty).Where(Function(x) Not x.IsDeleted).Select(Function(x) GtinZExistujucehoEan(x.Ean)).Where(Function(x) Not x = "").Distinct.ToList
      If gtiny.Count = 1 Then udaje.Gtin = gtiny(0) Else If gtiny.Count > 1 Then Return New UdajeObsahuEtikety With {.Dovod = $"Karta {druhKatalog.CisloNazov} má viac rôznych EANov; zvoľte hlavný GTIN/EAN na katalógovej karte."}
    End If

    ' The count is checked before the missing-GTIN case, so that case still carries Pocet.
    ' Example: 12.5 or 0 fails here.
    If Not celkoveMnozstvo > 0 OrElse Not celkoveMnozstvo <= 99999999 OrElse Not celkoveMnozstvo = Decimal.Truncate(celkoveMnozstvo) Then Return New UdajeObsahuEtikety With {.Dovod = "Počet jednotiek obsahu nie je celé číslo od 1 do 99999999."}
    udaje.Pocet = Convert.ToInt32(celkoveMnozstvo)

    If udaje.Gtin = "" Then
      udaje.Dovod = $"Karta {druhKatalog.CisloNazov} nemá platný GTIN/EAN v poliach GTIN, EAN, na skladovej karte ani medzi ďalšími EANmi."
      Return udaje
    End If

    ' Batch and date are filled only when each distinct document line has exactly one live batch
    ' with positive issue. The batch is used when all lines share it and it fits the GS1 pattern.
    ' The date is used when all lines share it and its year is 2000–2099. The batch and date are
    ' decided independently of each other.
    If druhKatalog.MaSarze Then
      Dim dokladoveRiadky = polozky.Select(Function(p) p.PolozkaDokladu).Distinct.ToList
      Dim sarzePoriadkov = dokladoveRiadky.Select(Function(p) p.Sarze.Cast(Of tPolFsSarza).Where(Function(x) Not x.IsDeleted AndAlso x.Vydaj_mj > 0).ToList).ToList
      If sarzePoriadkov.All(Function(x) x.Count = 1) Then
        Dim sarze = sarzePoriadkov.Select(Function(x) x(0).Sarza).Distinct.ToList
        If sarze.Count = 1 AndAlso Not String.IsNullOrEmpty(sarze(0)) AndAlso System.Text.RegularExpressions.Regex.IsMatch(sarze(0), "^[A-Za-z0-9!""%&'()*+,./:;<=>?_\-]{1,20}$") Then udaje.Sarza = sarze(0)

        Dim datumy = sarzePoriadkov.Select(Function(x) x(0).Exspiracia).Distinct.ToList
        If datumy.Count = 1 AndAlso datumy(0).Year >= 2000 AndAlso datumy(0).Year <= 2099 Then
          udaje.Datum = datumy(0)
          udaje.JeExspiracia = True
        End If
      End If
    End If

    Return udaje
  End Function

  '''<summary>Vracia chybovú hlášku, ak paleta nemá kompletné a jednoznačné údaje etikiety.</summary>
  Public Shared Function ChybaEtikety(ByVal paleta As tDlPaleta) As String
    ' An empty SSCC passes; a filled one needs 18 digits and a valid check digit.
    If Not String.IsNullOrEmpty(paleta.SSCC) AndAlso Not JePlatny(paleta.SSCC, 18) Then Return "SSCC musí mať 18 číslic a platnú kontrolnú číslicu."

    If Not String.IsNullOrEmpty(paleta.GtinObsahu) Then
      If Not JePlatny(paleta.GtinObsahu, 14) Then Return "GTIN balenia musí mať 14 číslic vrátane platnej kontrolnej číslice."
      If paleta.PocetBaleni < 1 OrElse paleta.PocetBaleni > 99999999 Then Return "Pre GTIN balenia zadajte počet balení od 1 do 99999999."
      ' Catalogs are reached through the stock card, and a missing link counts as its own distinct
      ' value.
      If (From p In paleta.Polozky Where Not p.IsDeleted Select p.PolozkaDokladu?.SkladKarta?.Katalog?.Oid).Distinct.Count > 1 Then Return "GTIN obsahu možno tlačiť iba na palete s jedným druhom tovaru. Zmiešaná paleta sa označuje SSCC."
    ElseIf paleta.PocetBaleni <> 0 OrElse Not String.IsNullOrEmpty(paleta.SarzaEtikety) OrElse paleta.MinimalnaTrvanlivost.HasValue Then
      ' Without a GTIN, the count, batch and date must all stay empty.
      Return "Pre počet balení, šaržu alebo trvanlivosť na etikete doplňte GTIN balenia. Pri zmiešanej palete tieto údaje nechajte prázdne."
    End If

    ' This uses the same character set and 20-character limit as NacitajObsah.
    If Not String.IsNullOrEmpty(paleta.SarzaEtikety) AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(paleta.SarzaEtikety, "^[A-Za-z0-9!""%&'()*+,./:;<=>?_\-]{1,20}$") Then Return "Šarža na etikete má najviac 20 znakov GS1 (bez diakritiky a znaku #)."
    If paleta.MinimalnaTrvanlivost.HasValue AndAlso (paleta.MinimalnaTrvanlivost.Value.Year < 2000 OrElse paleta.MinimalnaTrvanlivost.Value.Year > 2099) Then Return "Dátum minimálnej trvanlivosti na etikete musí byť v rozsahu 2000 až 2099."

    ' Nothing means the label data is acceptable.
    Return Nothing
  End Function

  '''<summary>Údaje etikiety odvodené z jednodruhového obsahu palety.</summary>
  Public Class UdajeObsahuEtikety
    ''' <summary>
    ''' An empty Dovod implies Gtin is filled, because every path that leaves Gtin empty also sets a
    ''' reason.
    ''' </summary>
    Public Property Gtin As String = ""
    Public Property Pocet As Integer
    Public Property Sarza As String = ""
    ''' <summary>
    ''' Datum holds the pallet's minimum durability, or the batch expiry when JeExspiracia is True.
    ''' </summary>
    Public Property Datum As Date?
    Public Property JeExspiracia As Boolean
    Public Property Dovod As String = ""
  End Class

End Class

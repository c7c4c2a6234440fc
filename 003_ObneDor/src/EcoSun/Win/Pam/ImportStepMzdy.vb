' Turns staged payroll source rows into import records: monthly payroll headers with their
' computed items, and generic records from supplementary tables driven by per-table mapping
' delegates. PripravHistorie must first create every monthly header in the Mzdy dictionary under
' the key "employment:yyyyMM", because the later history pass only adds amounts to headers it
' finds there. VyberHistoriu picks, per period, which of two duplicate history snapshots feeds
' that pass, comparing them with PodpisRiadkov when both exist. Problems become entries in
' Vrat.Varovania and the row is skipped, so one bad row does not stop the run.
Imports System.Globalization
Imports System.Reflection
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class ImportStepMzdy
    ''' <summary>
    ''' Supplies the import year embedded in every generated record key, plus the history,
    ''' period-source and supplementary mappings and the list of excluded tables.
    ''' </summary>
    Private ReadOnly Konfiguracia As Nastavenia
    Private DatumStavu As Date

    Private Sub PripravHistorie()
        Dim historiaMzdy = VyberHistoriu()
        Dim bezPracovnychVysledkov As Integer

        ' First pass: one header per employment and month, only for months that StavMesiaca finds
        ' exactly once and marks as computed.
        For Each riadok In Riadky("mz24_pp")
            Dim datumObdobia = Obdobie(S(riadok, "MZOBDOBIE"))
            Dim mesiac = StavMesiaca(I(riadok, "ID_MZ11"), datumObdobia)
            If mesiac Is Nothing OrElse Not B(mesiac, "VYPOCITANE") Then
                Continue For
            End If

            Dim pomer = NajdiPomer(riadok, datumObdobia)
            If pomer Is Nothing Then
                Continue For
            End If

            ' The key is ID_PP plus the invariant "yyyyMM" period, e.g. 1234 and March 2024 give
            ' "1234:202403"; the second pass must rebuild exactly this text to find the header.
            Dim kluc = N(riadok, "ID_PP").ToString(CultureInfo.InvariantCulture) & ":" & datumObdobia.ToString("yyyyMM", CultureInfo.InvariantCulture)
            If Mzdy.ContainsKey(kluc) Then
                Vrat.Varovania.Add("mz24_pp: duplicitná hlavička mzdovej histórie.")
                Continue For
            End If
            Dim mzda = Pridaj(GetType(tPamMzdyVypocet), "mzda:" & kluc & ":" & CStr(Konfiguracia.Rok), Nothing)
            Mzdy.Add(kluc, mzda)
            mzda.Polia("PracPomer") = Ref(pomer)
            mzda.Polia("Rok") = datumObdobia.Year
            mzda.Polia("Mesiac") = datumObdobia.Month
            mzda.Polia("PlanovanyDennyFond") = Hodnota(riadok, "DLZKAZMENY", GetType(Decimal))
            mzda.Polia("Fond") = Hodnota(riadok, "MESFONDHOD", GetType(Decimal))
            mzda.Polia("FondDni") = Hodnota(riadok, "MESFONDDNI", GetType(Decimal))
            mzda.Polia("PriemerNaNahradu") = Hodnota(riadok, "PRIEMH", GetType(Decimal))
            mzda.Polia("NepravidelnyPrijem") = Hodnota(riadok, "NEPPRIJEM", GetType(Boolean))
            ' The month counts as locked only when a mesobdobie row for the same ID_PP and period
            ' string has UZAVDNA set to a value other than the default Date.
            Dim zdrojMesiaca = Riadky("mesobdobie").FirstOrDefault(Function(r) I(r, "ID_PP") = N(riadok, "ID_PP") AndAlso S(r, "CR_YYYYMM") = S(riadok, "MZOBDOBIE"))
            mzda.Polia("Uzamknute") = zdrojMesiaca IsNot Nothing AndAlso D(zdrojMesiaca, "UZAVDNA") <> Nothing
        Next

        ' Second pass over the chosen history rows; unlike the first pass, a month that exists but
        ' is not computed is counted for one summary warning instead of being skipped silently.
        For Each riadok In historiaMzdy
            Dim datumObdobia = Obdobie(S(riadok, "MZOBDOBIE"))
            Dim mesiac = StavMesiaca(I(riadok, "ID_MZ11"), datumObdobia)
            If mesiac Is Nothing Then
                Continue For
            End If
            If Not B(mesiac, "VYPOCITANE") Then
                bezPracovnychVysledkov += 1
                Continue For
            End If

            If S(riadok, "DM") = "B01" Then
                ' V pôvodnom @PP je nemocenská položka; vecne rovnaký pojem je
                ' dočasná nemocenská PN. Neprekladá sa na iný projektový kód.
                Continue For
            End If

            Dim pracovnyPomer = NajdiPomer(riadok, datumObdobia)
            If pracovnyPomer Is Nothing Then
                Continue For
            End If

            ' This key uses the employment's Cislo field, so the lookup succeeds only when Cislo
            ' renders the same text as ID_PP did in the first pass.
            Dim kluc = CStr(pracovnyPomer.Polia("Cislo")) & ":" & datumObdobia.ToString("yyyyMM", CultureInfo.InvariantCulture)
            Dim zaznamMzdy As Zaznam = Nothing
            If Not Mzdy.TryGetValue(kluc, zaznamMzdy) Then
                Vrat.Varovania.Add("Vypočítaná položka nemá zodpovedajúci mesačný pracovný pomer.")
                Continue For
            End If

            Dim klucPolozky = KlucMzdy(riadok)
            Dim mapovanie As List(Of HodnotaHistorie) = Nothing
            ' A missing, null or empty mapping list for the "TYPDM:DM" key is reported, and the
            ' row's SUMA still lands in an item with no payroll definition, so the amount stays
            ' visible.
            If Not Konfiguracia.Historia.TryGetValue(klucPolozky, mapovanie) OrElse mapovanie Is Nothing OrElse mapovanie.Count = 0 Then
                ChybaMapovania("Historia", klucPolozky)
                Dim nezmapovane = Pridaj(GetType(tPamMzdyVypocetPolozky), "vypolnezmap:" & CStr(Konfiguracia.Rok) & ":" & kluc & ":" & klucPolozky, Nothing)
                nezmapovane.Polia("PracovnyPomer") = Ref(pracovnyPomer)
                nezmapovane.Polia("Rok") = datumObdobia.Year
                nezmapovane.Polia("Mesiac") = datumObdobia.Month
                nezmapovane.Polia("MzdovaPolozka") = DBNull.Value
                Scitaj(nezmapovane, "Ciastka", Hodnota(riadok, "SUMA", GetType(Decimal)))
                Continue For
            End If

            For Each riadokMapovania In mapovanie
                ' A mapping row needs at least one target, either a sum field on the header or an
                ' item code; otherwise only a warning is added.
                If riadokMapovania Is Nothing OrElse (String.IsNullOrWhiteSpace(riadokMapovania.KodPolozky) AndAlso String.IsNullOrWhiteSpace(riadokMapovania.SuctovePole)) Then
                    Vrat.Varovania.Add("Mapovanie histórie nemá cieľ: " & klucPolozky)
                    Continue For
                End If

                Dim hodnotaPolozky = Hodnota(riadok, riadokMapovania.ZdrojovePole, GetType(Decimal))
                If Not Convert.IsDBNull(hodnotaPolozky) Then
                    ' Nasobok scales the source value, e.g. 120.50 with a multiplier of -1 adds
                    ' -120.50; a DBNull source stays DBNull and is not multiplied.
                    hodnotaPolozky = CDec(hodnotaPolozky) * riadokMapovania.Nasobok
                End If

                If Not String.IsNullOrWhiteSpace(riadokMapovania.SuctovePole) Then
                    ' Field names come from configuration, so reflection confirms a writable
                    ' Decimal property on the header type before Scitaj writes to that name.
                    Dim vlastnostMzdy = GetType(tPamMzdyVypocet).GetProperty(riadokMapovania.SuctovePole)
                    If vlastnostMzdy Is Nothing OrElse Not vlastnostMzdy.CanWrite OrElse vlastnostMzdy.PropertyType IsNot GetType(Decimal) Then
                        Vrat.Varovania.Add("Neplatné súčtové pole: " & riadokMapovania.SuctovePole)
                    Else
                        Scitaj(zaznamMzdy, riadokMapovania.SuctovePole, hodnotaPolozky)
                    End If
                End If

                If String.IsNullOrWhiteSpace(riadokMapovania.KodPolozky) Then
                    Continue For
                End If
                ' Same reflection check for the item type; an invalid item field skips only the
                ' item, and any sum already added to the header above remains.
                Dim vlastnostPolozky = GetType(tPamMzdyVypocetPolozky).GetProperty(riadokMapovania.PolePolozky)
                If vlastnostPolozky Is Nothing OrElse Not vlastnostPolozky.CanWrite OrElse vlastnostPolozky.PropertyType IsNot GetType(Decimal) Then
                    Vrat.Varovania.Add("Neplatné cieľové pole vypočítanej položky: " & riadokMapovania.PolePolozky)
                    Continue For
                End If

                ' Item keys contain the item code but not the source row, so mapping rows that
                ' share an employment, month and code use one key and their values go through
                ' Scitaj.
                Dim polozka = Pridaj(GetType(tPamMzdyVypocetPolozky), "vypol:" & CStr(Konfiguracia.Rok) & ":" & kluc & ":" & riadokMapovania.KodPolozky, Nothing)
                polozka.Polia("PracovnyPomer") = Ref(pracovnyPomer)
                polozka.Polia("Rok") = datumObdobia.Year
                polozka.Polia("Mesiac") = datumObdobia.Month
                polozka.Polia("MzdovaPolozka") = Definicia(riadokMapovania.KodPolozky, datumObdobia)
                Scitaj(polozka, riadokMapovania.PolePolozky, hodnotaPolozky)
            Next
        Next

        If bezPracovnychVysledkov > 0 Then
            Vrat.Varovania.Add("Pracovné výsledky nevypočítaných zamestnaneckých mesiacov neboli vyhlásené za mzdovú históriu; počet riadkov: " & bezPracovnychVysledkov.ToString(CultureInfo.InvariantCulture) & ".")
        End If

        ' These steps run only after both passes, when Mzdy holds every header and computed item
        ' created here.
        PripravPodkladySP()
        PripravDovolenku()
        PripravELDP()
        PripravRLFO()
        PripravOznameniaZP()
        PripravMesacnePrehlady()
    End Sub

    ''' <summary>
    ''' Absences and deviations come first; the listed tables are then handled in a fixed order, and
    ''' each non-empty table ends in exactly one outcome: imported, skipped silently, or warned.
    ''' </summary>
    Private Sub PripravPodklady()
        PripravOdchylky()
        PripravNepritomnosti()
        For Each tabulka In {"mz11_ddp", "mz24_ddp", "mz11_podm", "mzqp", "roczuct", "rhlasenie", "platby", "ucty", "zamodvody"}
            If Not Riadky(tabulka).Any Then
                Continue For
            End If
            ' The mapping check comes before the exclusion check, so a table that has a
            ' supplementary mapping is imported even if it is also listed in VynechaneTabulky.
            If Konfiguracia.DoplnkoveMapovanie.ContainsKey(tabulka) Then
                PripravDoplnkovuTabulku(tabulka, Nothing)
                Continue For
            End If
            If tabulka = "mz11_podm" AndAlso Riadky(tabulka).All(Function(r) String.IsNullOrWhiteSpace(S(r, "PP_PODM"))) Then
                ' Prázdna verzia prepojenia nemá ich súbor EcobitPlus doménový význam.
                Continue For
            End If
            If Konfiguracia.VynechaneTabulky.Contains(tabulka) Then
                Vrat.Varovania.Add("Výslovne vynechaná aktívna tabuľka: " & tabulka & ". Odsúhlasený rozsah nie je úplnou migráciou tejto tabuľky.")
                Continue For
            End If
            Vrat.Varovania.Add("Tabuľka " & tabulka & " nemá doménové mapovanie; jej údaje sa vynechali.")
        Next
    End Sub

    ''' <summary>
    ''' Each call uses its own uniqueness set, so duplicate projections are detected within one
    ''' table only; zdroj lets a caller pass a subset of rows instead of the whole table.
    ''' </summary>
    Private Sub PripravDoplnkovuTabulku(ByVal nazov As String, Optional ByVal zdroj As IEnumerable(Of DataRow) = Nothing)
        Dim unikatne As New HashSet(Of String)(StringComparer.Ordinal)
        For Each riadok In If(zdroj, Riadky(nazov))
            Dim projekcie As List(Of DoplnkovyZaznam)
            Try
                projekcie = Konfiguracia.DoplnkoveMapovanie(nazov).Invoke(riadok)?.ToList
            Catch ex As Exception When JeChybaUdaja(ex)
                Vrat.Varovania.Add("Chybné doplnkové mapovanie " & nazov & ": riadok sa vynechal.")
                Continue For
            End Try
            If projekcie Is Nothing Then
                Vrat.Varovania.Add("Doplnkové mapovanie " & nazov & " nevrátilo údaje; riadok sa vynechal.")
                Continue For
            End If
            Dim pocet = 0

            For Each mapovanie In projekcie
                If mapovanie Is Nothing OrElse mapovanie.CielovyTyp Is Nothing OrElse Not GetType(XPObjectObneDor).IsAssignableFrom(mapovanie.CielovyTyp) OrElse String.IsNullOrWhiteSpace(mapovanie.StabilnyKluc) Then
                    Vrat.Varovania.Add("Neplatná doplnková projekcia " & nazov & " sa vynechala.")
                    Continue For
                End If
                ' Codebook projections are skipped and not counted, so a row that produces only
                ' codebook projections also triggers the "no importable record" warning below.
                If JeCiselnik(mapovanie.CielovyTyp) Then
                    ' Číselníkový snapshot je už prerátaný v Číselníkoch importu a namapovaný
                    ' na existujúce alebo novo založené neaktuálne dimenzie; doplnkový import
                    ' ho nesmie založiť druhýkrát pod materským kľúčom z remote tabuľky.
                    Continue For
                End If

                Dim klucZaznamu = mapovanie.CielovyTyp.FullName & ":" & mapovanie.StabilnyKluc
                ' Uniqueness is per target type and stable key, e.g. two rows that both project
                ' key "7" onto the same type keep only the first record.
                If Not unikatne.Add(klucZaznamu) Then
                    Vrat.Varovania.Add("Duplicitná doplnková projekcia " & nazov & " sa vynechala.")
                    Continue For
                End If

                Dim novyZaznam = Pridaj(mapovanie.CielovyTyp, "doplnok:" & nazov & ":" & CStr(Konfiguracia.Rok) & ":" & mapovanie.StabilnyKluc, Nothing)
                For Each pole In mapovanie.Polia
                    If pole.Key = "Oid" Then
                        ' V doplnkovom mapovaní je Oid stabilná identita pre ten istý
                        ' dátový snapshot; neprenáša sa do importovaného záznamu.
                        Continue For
                    End If
                    ' Only scalar values pass through: null, DBNull, strings, Guids, dates,
                    ' decimals, primitives and enums. Any other object is stored as DBNull instead
                    ' of an object graph.
                    If pole.Value IsNot Nothing AndAlso Not Convert.IsDBNull(pole.Value) AndAlso Not TypeOf pole.Value Is String AndAlso Not TypeOf pole.Value Is Guid AndAlso Not TypeOf pole.Value Is Date AndAlso Not TypeOf pole.Value Is Decimal AndAlso Not pole.Value.GetType.IsPrimitive AndAlso Not pole.Value.GetType.IsEnum Then
                        novyZaznam.Polia(pole.Key) = DBNull.Value
                    Else
                        novyZaznam.Polia(pole.Key) = pole.Value
                    End If
                Next
                For Each odkazPola In mapovanie.Odkazy
                    ' A reference is kept only with a target type and either a non-empty Oid or
                    ' criteria; anything else is stored as DBNull.
                    If odkazPola.Value IsNot Nothing AndAlso odkazPola.Value.CielovyTyp IsNot Nothing AndAlso (odkazPola.Value.Oid <> Guid.Empty OrElse odkazPola.Value.Kriteria IsNot Nothing) Then
                        ' Odkaz môže byť iba rozlíšiteľný bez dátového zdroja: buď
                        ' priamym identifikátorom, alebo textovou identitou s nájdeným
                        ' cieľovým typom. Inak sa chýbajúci odkaz vynechá.
                        novyZaznam.Polia(odkazPola.Key) = New Odkaz With {.Typ = odkazPola.Value.CielovyTyp, .Oid = odkazPola.Value.Oid, .Kriteria = odkazPola.Value.Kriteria}
                    Else
                        novyZaznam.Polia(odkazPola.Key) = DBNull.Value
                    End If
                Next
                If Not String.IsNullOrWhiteSpace(mapovanie.PoleZamestnanca) Then
                    ' An unknown employee ID still writes DBNull into the field, whereas an
                    ' employment that cannot be found leaves its field unset.
                    Dim idZamestnanca = I(riadok, "ID_MZ11")
                    novyZaznam.Polia(mapovanie.PoleZamestnanca) = If(Zamestnanci.ContainsKey(idZamestnanca), Ref(Zamestnanci(idZamestnanca)), DBNull.Value)
                End If
                If Not String.IsNullOrWhiteSpace(mapovanie.PolePracovnehoPomeru) Then
                    Dim pomer = NajdiPomer(riadok, Nothing)
                    If pomer IsNot Nothing Then
                        novyZaznam.Polia(mapovanie.PolePracovnehoPomeru) = Ref(pomer)
                    End If
                End If
                pocet += 1
            Next
            If pocet = 0 Then
                Vrat.Varovania.Add("Doplnkové mapovanie " & nazov & " nevrátilo importovateľný záznam; riadok sa vynechal.")
            End If
        Next
    End Sub

    Private Function VyberHistoriu() As List(Of DataRow)
        Dim vystup As New List(Of DataRow)
        ' Both snapshot tables are grouped by the raw period string with ordinal comparison, and
        ' periods are processed in ordinal order of the union of both key sets.
        Dim rocnyMesiace = Riadky("rocny_dm").GroupBy(Function(r) S(r, "MZOBDOBIE")).ToDictionary(Function(g) g.Key, Function(g) g.ToList, StringComparer.Ordinal)
        Dim mzqpMesiace = Riadky("mz50_dm").GroupBy(Function(r) S(r, "MZOBDOBIE")).ToDictionary(Function(g) g.Key, Function(g) g.ToList, StringComparer.Ordinal)
        For Each obdobieRetazec In rocnyMesiace.Keys.Union(mzqpMesiace.Keys).OrderBy(Function(k) k, StringComparer.Ordinal)
            Obdobie(obdobieRetazec)
            Dim zdrojHistorie As String = Nothing
            Konfiguracia.ZdrojHistorieObdobia.TryGetValue(obdobieRetazec, zdrojHistorie)
            ' Without a configured source, a period found in both tables uses rocny_dm only if
            ' both snapshots have equal signatures; if they differ, the period contributes no rows
            ' until configuration chooses one.
            If String.IsNullOrWhiteSpace(zdrojHistorie) Then
                If rocnyMesiace.ContainsKey(obdobieRetazec) AndAlso mzqpMesiace.ContainsKey(obdobieRetazec) AndAlso PodpisRiadkov(rocnyMesiace(obdobieRetazec)) <> PodpisRiadkov(mzqpMesiace(obdobieRetazec)) Then
                    ' Rozdielne duplicitné snapshoty nesmú potichu zdediť primárne
                    ' poradie rocny_dm; zdroj obdobia treba zvoliť v konfigurácii.
                    ChybaMapovania("ZdrojHistorieObdobia", obdobieRetazec)
                    Vrat.Varovania.Add("Rozdielne snapshoty mzdovej histórie vyžadujú voľbu zdroja pre obdobie " & obdobieRetazec & ".")
                    Continue For
                End If
                zdrojHistorie = If(rocnyMesiace.ContainsKey(obdobieRetazec), "rocny_dm", "mz50_dm")
            End If
            ' A configured source other than the two table names, or one that lacks the period,
            ' adds a warning and contributes no rows.
            If zdrojHistorie = "rocny_dm" AndAlso rocnyMesiace.ContainsKey(obdobieRetazec) Then
                vystup.AddRange(rocnyMesiace(obdobieRetazec))
            ElseIf zdrojHistorie = "mz50_dm" AndAlso mzqpMesiace.ContainsKey(obdobieRetazec) Then
                vystup.AddRange(mzqpMesiace(obdobieRetazec))
            Else
                Vrat.Varovania.Add("Neplatný zdroj mzdovej histórie pre obdobie " & obdobieRetazec & ".")
            End If
        Next
        Return vystup
    End Function

    Private Shared Function PodpisRiadkov(ByVal zoznamRiadkov As IEnumerable(Of DataRow)) As String
        ' Podpis snapshotu nesmie závisieť od poradia riadkov ani od technických
        ' stĺpcov CR_UIC a CR_DATET.
        Dim poziadavky As New List(Of String)
        ' Each row becomes "name:length:value" for every column in table order, so tables with
        ' different columns give different signatures.
        For Each riadok In zoznamRiadkov
            Dim obsah As New Text.StringBuilder
            For Each stlpec As DataColumn In riadok.Table.Columns
                If {"CR_UIC", "CR_DATET"}.Contains(stlpec.ColumnName.ToUpperInvariant) Then
                    Continue For
                End If
                ' DBNull converts to an empty string here, so a DBNull and an empty text value
                ' produce the same signature part.
                Dim hodnotaStlpca = Convert.ToString(riadok(stlpec), CultureInfo.InvariantCulture)

                ' Dĺžka je súčasť podpisu, takže hodnoty ako "A" + "BC" a "AB" + "C"
                ' nemôžu vytvoriť rovnaký reťazec.
                obsah.Append(stlpec.ColumnName).Append(":").Append(hodnotaStlpca.Length).Append(":").Append(hodnotaStlpca)
            Next
            poziadavky.Add(obsah.ToString)
        Next
        ' Sorting the row strings ordinally before joining with line feeds makes the hash
        ' independent of row order; the text is hashed as UTF-8 bytes.
        Return HashBajtov(Text.Encoding.UTF8.GetBytes(String.Join(vbLf, poziadavky.OrderBy(Function(t) t, StringComparer.Ordinal))))
    End Function

    Private Function StavMesiaca(ByVal zamestnanec As Integer, ByVal datum As Date) As DataRow
        ' The period date must equal CR_DATE exactly; zero matches or more than one both return
        ' Nothing after the same warning.
        Dim kandidati = Riadky("mz24").Where(Function(r) I(r, "ID_MZ11") = zamestnanec AndAlso D(r, "CR_DATE") = datum).ToList
        If kandidati.Count <> 1 Then
            Vrat.Varovania.Add("mz24: chýbajúci alebo duplicitný zamestnanec v mesiaci.")
            Return Nothing
        End If
        Return kandidati(0)
    End Function

    ''' <summary>
    ''' Joins the item type and code, e.g. TYPDM "2" and DM "X10" give "2:X10", which is the key for
    ''' the history mapping.
    ''' </summary>
    Private Shared Function KlucMzdy(ByVal riadok As DataRow) As String
        Return S(riadok, "TYPDM") & ":" & S(riadok, "DM")
    End Function

    ''' <summary>
    ''' Adds a Decimal to a field, treating a missing field as 0. DBNull on either side stores
    ''' DBNull, and it stays DBNull for later additions; e.g. 100 plus 25.5 gives 125.5, and then
    ''' adding DBNull gives DBNull.
    ''' </summary>
    Private Shared Sub Scitaj(ByVal cielovyZaznam As Zaznam, ByVal pole As String, ByVal pridavok As Object)
        Dim sucasna As Object = Nothing
        cielovyZaznam.Polia.TryGetValue(pole, sucasna)
        If Convert.IsDBNull(pridavok) OrElse Convert.IsDBNull(sucasna) Then
            cielovyZaznam.Polia(pole) = DBNull.Value
        Else
            cielovyZaznam.Polia(pole) = If(sucasna Is Nothing, 0D, CDec(sucasna)) + CDec(pridavok)
        End If
    End Sub
End Class
End Namespace

' Turns rows from the source payroll tables into import records of the target model, one Pridaj
' call per record, each keyed by a string built from source ids and usually a yyyyMM period. The
' code covers quarterly averages and monthly wage bases per employment, addresses, contacts,
' employee parameters, health insurer lookup, employment parameters with their base pay items, and
' children. The methods share Zamestnanci, Pomery, ZdrojPomerov, Mzdy and AktualneParametre with
' the rest of the class, read mapping tables from Konfiguracia, and report problems through
' Vrat.Varovania or ChybaMapovania. Records point at each other through Ref values, so a
' referenced record such as an employee must already be in Zamestnanci.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam


Partial Public Class ImportStepMzdy

  Private Sub PripravAktualnePriemery()
    ' Quarter of DatumStavu and its first day: for August, (8-1)\3+1 = 3, and (3-1)*3+1 = 7, so
    ' the quarter starts on 1 July.
    Dim kvartal As Integer = (DatumStavu.Month - 1) \ 3 + 1
    Dim zaciatokKvartalu As New Date(DatumStavu.Year, (kvartal - 1) * 3 + 1, 1)
    Dim obdobie As String = DatumStavu.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture)

    For Each pomerPar As KeyValuePair(Of Integer, Zaznam) In Pomery
      Dim riadok As DataRow = ZdrojPomerov(pomerPar.Key)
      ' Skips an employment that starts after the day before the same day next month (31 August
      ' when DatumStavu is 1 August), or that has a PP_DO value earlier than DatumStavu.
      If D(riadok, "PP_OD") > DatumStavu.AddMonths(1).AddDays(-1) OrElse D(riadok, "PP_DO") <> Nothing AndAlso D(riadok, "PP_DO") < DatumStavu Then
        Continue For
      End If
      ' A row tagged with a payroll period other than DatumStavu's month is skipped with a
      ' warning, so values from another month are not imported. An empty tag is accepted.
      If S(riadok, "MZOBDOBIE") <> "" AndAlso S(riadok, "MZOBDOBIE") <> obdobie Then
        Vrat.Varovania.Add("Aktuálne priemery pracovného pomeru sa neprevzali zo staršieho mesačného snapshotu.")
        Continue For
      End If

      Dim priemer As Decimal = N(riadok, "PRIEMH")
      If priemer > 0 Then
        ' The key holds the employment id and the quarter's start month, so each quarter gets its
        ' own average record for each employment.
        Dim platnost As Zaznam = Pridaj(GetType(tPamPriemeryNaNahradu), "priemer:" & pomerPar.Key & ":" & zaciatokKvartalu.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture), Nothing)
        platnost.Polia("PracPomer") = Ref(pomerPar.Value)
        platnost.Polia("Rok") = DatumStavu.Year
        platnost.Polia("Kvartal") = kvartal
        platnost.Polia("PlatnostOd") = zaciatokKvartalu
        platnost.Polia("Priemer") = priemer
        platnost.Polia("Importovane") = True
      End If

      Dim kalendarneDni As Decimal = N(riadok, "RO_DNI")
      Dim vymeriavacieZaklad As Decimal = N(riadok, "RO_VZ")
      ' The wage base is written only when the calendar day count is a positive whole number and
      ' the assessment base is positive. Otherwise the loop moves on after the average has been
      ' stored.
      If kalendarneDni <= 0 OrElse kalendarneDni <> Decimal.Truncate(kalendarneDni) OrElse vymeriavacieZaklad <= 0 Then
        Continue For
      End If

      Dim klucMzdy As String = pomerPar.Key & ":" & obdobie
      Dim mzda As Zaznam = Nothing
      ' Mzdy holds one calculation record per employment and period, so an existing one is reused.
      ' Only the fields set below are overwritten on it.
      If Not Mzdy.TryGetValue(klucMzdy, mzda) Then
        mzda = Pridaj(GetType(tPamMzdyVypocet), "mzda:" & klucMzdy & ":" & Konfiguracia.Rok, Nothing)
        Mzdy.Add(klucMzdy, mzda)
        mzda.Polia("PracPomer") = Ref(pomerPar.Value)
        mzda.Polia("Rok") = DatumStavu.Year
        mzda.Polia("Mesiac") = DatumStavu.Month
      End If
      mzda.Polia("KalendarneDniCelkom2") = kalendarneDni
      mzda.Polia("VyluceneKalendarneDni2") = 0D
      mzda.Polia("VymeriavaciZaklad2") = vymeriavacieZaklad
      If priemer > 0 Then mzda.Polia("PriemerNaNahradu") = priemer
    Next
  End Sub

  Private Function VytvorAdresu(riadok As DataRow, suffix As String, id As Integer) As Zaznam
    Dim adresa As Zaznam = Pridaj(GetType(tAdresa), "adresa:" & id & suffix, Nothing)
    adresa.Polia("Osoba") = Ref(Zamestnanci(id))
    adresa.Polia("Organizacia") = Ref(GetType(tOrganizacia), Konfiguracia.OrganizaciaOid)
    adresa.Polia("Ulica") = Hodnota(riadok, "ULICA" & suffix, GetType(String))
    adresa.Polia("Orientacne") = Hodnota(riadok, "ULICACIS" & suffix, GetType(String))
    adresa.Polia("Supisne") = Hodnota(riadok, "SUPCISLO" & suffix, GetType(String))
    adresa.Polia("Mesto") = Hodnota(riadok, "OBEC" & suffix, GetType(String))
    adresa.Polia("PSC") = Hodnota(riadok, "PSC" & suffix, GetType(String))
    If S(riadok, "STATBYD" & suffix) <> "" Then adresa.Polia("Stat") = Hladaj(GetType(tStat), CriteriaOperator.Parse("StatKod=?", S(riadok, "STATBYD" & suffix)))
    Return adresa
  End Function

  Private Sub Komunikacia(zam As Zaznam, id As Integer, text As String, mail As Boolean)
    If text = "" Then Return
    ' The Boolean joins the key as its text, so one employee gets at most one mail contact and one
    ' phone contact. The last link is also kept on the employee field.
    Dim cislo As Zaznam = Pridaj(GetType(tKomunikacneCislo), "kontakt:" & id & ":" & mail, Nothing)
    cislo.Polia("Osoba") = Ref(zam)
    cislo.Polia("TypCisla") = Hladaj(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", If(mail, eTypCisla.Mail, eTypCisla.Telefon)))
    cislo.Polia("Cislo") = text
    zam.Polia(If(mail, "Mail", "Telefon")) = Ref(cislo)
  End Sub

  Private Sub KmenParametre(kmen As DataRow, stav As DataRow, datum As Date)
    Dim zamestnanecId As Integer = I(kmen, "ID_MZ11")
    Dim parametre As Zaznam = Pridaj(GetType(tPamKmenParametre), "pamkmenparam:" & Zamestnanci(zamestnanecId).Oid.ToString("N") & ":" & datum.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture), Nothing)
    parametre.Polia("Rodic") = Ref(Zamestnanci(zamestnanecId))
    parametre.Polia("Od") = datum
    parametre.Polia("Rok") = datum.Year
    parametre.Polia("Mesiac") = datum.Month

    Dim kodZP As String = S(stav, "KOD_ZP")
    ' The employee's own KOD_ZP is a fallback only for the DatumStavu snapshot, and only when the
    ' period row's code is empty or "0".
    If datum = DatumStavu AndAlso (kodZP = "" OrElse kodZP = "0") Then kodZP = S(kmen, "KOD_ZP")
    ' Cleared first, so an empty or "0" code leaves no insurer.
    parametre.Polia("ZdravotnaPoist") = DBNull.Value
    If kodZP <> "" AndAlso kodZP <> "0" Then parametre.Polia("ZdravotnaPoist") = PoistovnaZP(kodZP)
    parametre.Polia("ZamestnanecStatutar50perc") = Hodnota(kmen, "ORGAN50", GetType(Boolean))
    parametre.Polia("DatumOdStatutar50") = Hodnota(kmen, "ORGAN50OD", GetType(Date))
    parametre.Polia("NeuplatnenieMinVzNaZP") = Hodnota(stav, "NEUMINPRED", GetType(Boolean))

    Dim dochodok As String = S(kmen, "DOCHODOK")
    If dochodok <> "" AndAlso dochodok <> "0" Then
      Dim platnostOd As Date = D(kmen, "DOCHODOKOD")
      ' The warning is raised, but processing goes on with whatever PP_OD-style DOCHODOKOD value
      ' was read.
      If platnostOd = Nothing Then Vrat.Varovania.Add("mz11: dôchodkový stav nemá dátum platnosti; doplnené NULL.")
      Dim zdravotnyStav As enumZdravotnyStav
      If Konfiguracia.Dochodky.TryGetValue(dochodok, zdravotnyStav) Then
        ' The pension state is set only if it is valid on or before the end of the processed
        ' month. An unmapped code is reported and stored as null.
        If platnostOd <= datum.AddMonths(1).AddDays(-1) Then
          parametre.Polia("ZdravotnyStav") = zdravotnyStav
          parametre.Polia("ZdravotnyStavOd") = Hodnota(kmen, "DOCHODOKOD", GetType(Date))
        End If
      Else
        ChybaMapovania("Dochodky", dochodok)
        parametre.Polia("ZdravotnyStav") = DBNull.Value
        parametre.Polia("ZdravotnyStavOd") = DBNull.Value
      End If
    End If
    Zamestnanci(zamestnanecId).Polia("PamKmenParametre") = Ref(parametre)
  End Sub

  Private Function PoistovnaZP(kod As String) As Object
    Dim skutocnyKod As String = kod
    Dim poistovna As Guid
    ' A configured mapping with a non-empty Guid takes priority over searching the institute rows.
    If Konfiguracia.ZdravotnePoistovne.TryGetValue(skutocnyKod, poistovna) AndAlso poistovna <> Guid.Empty Then
      Return Ref(GetType(tZdravPoistovna), poistovna)
    End If
    ' Taking two rows is enough to tell a unique match from an ambiguous one. Two or more matches
    ' are reported as a mapping error.
    Dim riadky As List(Of DataRow) = Me.Riadky("institut").Where(Function(riadok As DataRow)
                                                                Return S(riadok, "KOD_ZP2") = skutocnyKod OrElse S(riadok, "INSEXTKOD").StartsWith(skutocnyKod & "|")
                                                              End Function).Take(2).ToList
    If riadky.Count > 1 Then
      ChybaMapovania("ZdravotnePoistovne", skutocnyKod)
      Return DBNull.Value
    ElseIf riadky.Count = 1 Then
      ' A single match replaces the code with that row's INSEXTKOD, which is then validated below.
      skutocnyKod = S(riadky(0), "INSEXTKOD")
    End If
    ' Only 2- or 4-character codes are accepted. Either way the first two characters select the
    ' insurer.
    If skutocnyKod.Length <> 2 AndAlso skutocnyKod.Length <> 4 Then
      ChybaMapovania("ZdravotnePoistovne", skutocnyKod)
      Return DBNull.Value
    End If
    Return Hladaj(GetType(tZdravPoistovna), CriteriaOperator.Parse("ZpKodPoistovne=?", skutocnyKod.Substring(0, 2)))
  End Function

  Private Function Stredisko(kod As String) As Object
    If kod = "" Then Return DBNull.Value
    Return Hladaj(GetType(tHS), CriteriaOperator.Parse("Cislo=?", kod))
  End Function

  Private Sub ParametrePomeru(pomer As Zaznam, riadok As DataRow, kmen As DataRow, datum As Date)
    Dim pracPomerId As Integer = I(riadok, "ID_PP")
    Dim parametre As Zaznam = Pridaj(GetType(tPamPracovnyPomerParametre), "ppparam:" & pracPomerId & ":" & datum.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture), Nothing)
    ' The last parameter record created for an employment id stays in AktualneParametre.
    AktualneParametre(pracPomerId) = parametre
    parametre.Polia("Rodic") = Ref(pomer)
    parametre.Polia("PlatnostOd") = datum
    parametre.Polia("Rok") = datum.Year
    parametre.Polia("Mesiac") = datum.Month
    parametre.Polia("UvazokHodin") = Hodnota(riadok, "TYZDFOND", GetType(Decimal))
    parametre.Polia("UplatnitNezdanitelneMinimum") = Hodnota(kmen, "NCZD", GetType(Boolean))
    ' The bonus applies when any child row of the same employee has DANBONUS on or before datum
    ' and DDATKON empty or on or after datum.
    parametre.Polia("UplatnitBonus") = Riadky("mzdeti").Any(Function(r As DataRow) I(r, "ID_MZ11") = I(kmen, "ID_MZ11") AndAlso D(r, "DANBONUS") <= datum AndAlso (D(r, "DDATKON") = Nothing OrElse D(r, "DDATKON") >= datum))
    Dim mz24 As DataRow = Riadky("mz24").FirstOrDefault(Function(r As DataRow) I(r, "ID_PP") = pracPomerId AndAlso D(r, "PRESTOD") <= datum AndAlso (D(r, "PRESTDO") = Nothing OrElse D(r, "PRESTDO") >= datum))
    ' The first mz24 row whose PRESTOD..PRESTDO range covers datum overrides the NCZD flag taken
    ' from the employee.
    If mz24 IsNot Nothing Then parametre.Polia("UplatnitNezdanitelneMinimum") = Hodnota(mz24, "NCZD", GetType(Boolean))
    parametre.Polia("StupenNarocnosti") = Hodnota(riadok, "STUPEN", GetType(Integer))
    Dim pracakde As DataRow = Riadky("pracakde").FirstOrDefault(Function(r As DataRow) I(r, "ID_PP") = pracPomerId AndAlso D(r, "DATUMOD") <= datum AndAlso (D(r, "DATUMDO") = Nothing OrElse D(r, "DATUMDO") >= datum))
    If pracakde IsNot Nothing Then
      parametre.Polia("UvazokHodinZP") = Hodnota(pracakde, "USTPRACCAS", GetType(Decimal))
      parametre.Polia("MiestoVykonuPrace") = Hodnota(pracakde, "MIESTOVYKP", GetType(String))
    Else
      parametre.Polia("UvazokHodinZP") = DBNull.Value
      parametre.Polia("MiestoVykonuPrace") = DBNull.Value
      Vrat.Varovania.Add("Pracovný pomer nemá pracovisko s ustanoveným pracovným časom; doplnené NULL.")
    End If
    parametre.Polia("HS") = Stredisko(S(riadok, "STREDISKO"))
    ' The key joins TYPPP, TYPPZ and a 1/0 NEPPRIJEM flag, for example "1|2|0". It is reused for
    ' both employment kind and RLFO type.
    Dim zamestnanieKluc As String = KlucZamestnania(riadok)
    Dim druhZamestnania As String = Nothing
    If Konfiguracia.DruhyZamestnania.TryGetValue(zamestnanieKluc, druhZamestnania) Then
      pomer.Polia("DruhZamestnania") = Hladaj(GetType(tcisDruhZamestnania), CriteriaOperator.Parse("DruhZamestnania=?", druhZamestnania))
    Else
      ChybaMapovania("DruhyZamestnania", zamestnanieKluc)
      pomer.Polia("DruhZamestnania") = DBNull.Value
    End If
    Dim typRLFO As String = Nothing
    ' A ZAMTYPE13 value from the row wins. The configuration is consulted only when the column is
    ' missing or blank.
    If riadok.Table.Columns.Contains("ZAMTYPE13") Then typRLFO = S(riadok, "ZAMTYPE13")
    If String.IsNullOrWhiteSpace(typRLFO) Then Konfiguracia.TypyRLFO.TryGetValue(zamestnanieKluc, typRLFO)
    If String.IsNullOrWhiteSpace(typRLFO) Then
      ChybaMapovania("TypyRLFO", zamestnanieKluc)
      parametre.Polia("DruhRLFO") = DBNull.Value
    Else
      parametre.Polia("DruhRLFO") = Hladaj(GetType(tcisDruhRLFO), CriteriaOperator.Parse("TypZamestnancaSP=?", typRLFO))
    End If
    Dim zahranicnyZamestnanec As String = S(riadok, "AKASADZBA")
    Dim matersky As Boolean = zahranicnyZamestnanec = "M"
    Dim hpp As Boolean = zahranicnyZamestnanec = "H"
    ' Only "M" and "H" are valid. Any other value is reported, and the fields that depend on it
    ' are cleared below.
    If Not matersky AndAlso Not hpp Then ChybaMapovania("AKASADZBA", zahranicnyZamestnanec)
    Select Case S(riadok, "TYPPP")
      Case "1"
        ' For TYPPP "1", an "H" rate gives the 5xN variant and an "M" rate gives the plain one.
        parametre.Polia("DruhPracovnehoPomeru") = If(hpp, enumDruhPracovnehoPomeru.HlavnyPracovnyPomer5xN, enumDruhPracovnehoPomeru.HlavnyPracovnyPomer5)
      Case "2" : parametre.Polia("DruhPracovnehoPomeru") = enumDruhPracovnehoPomeru.PracovnaZmluva5xN
      Case "3" : parametre.Polia("DruhPracovnehoPomeru") = enumDruhPracovnehoPomeru.DohodaOVykonePrace
      Case "4" : parametre.Polia("DruhPracovnehoPomeru") = enumDruhPracovnehoPomeru.Cinnost
      Case "6" : parametre.Polia("DruhPracovnehoPomeru") = enumDruhPracovnehoPomeru.PracovnyPomerMedzinarodneOrganizacie
      Case Else
        ChybaMapovania("TYPPP", S(riadok, "TYPPP"))
        parametre.Polia("DruhPracovnehoPomeru") = DBNull.Value
    End Select
    parametre.Polia("OdmenovanieDohody") = If(hpp, enumDruhOdmenovaniaDohody.Sadzba5xN, enumDruhOdmenovaniaDohody.Sadzba5)
    ' Without a valid rate, the remuneration kind is cleared, and so is the employment kind for
    ' TYPPP "1", which depended on the rate.
    If Not matersky AndAlso Not hpp Then
      parametre.Polia("OdmenovanieDohody") = DBNull.Value
      If S(riadok, "TYPPP") = "1" Then parametre.Polia("DruhPracovnehoPomeru") = DBNull.Value
    End If
    parametre.Polia("PlanovaciKalendar") = NajdiKalendar(riadok)
    Dim funkcia As String = S(kmen, "C_FUNKCIE")
    If funkcia <> "" Then parametre.Polia("PracovnaFunkcia") = Hladaj(GetType(tCisPracFunkciaPam), CriteriaOperator.Parse("Kod=?", funkcia))
    ZakladnaPolozka(riadok, pomer, "DMZAKLPLAT", "ZAKLPLAT", datum)
    ZakladnaPolozka(riadok, pomer, "DMOSOBOHOD", "OSOBOHOD", datum)
  End Sub

  Private Shared Function KlucZamestnania(riadok As DataRow) As String
    Return S(riadok, "TYPPP") & "|" & S(riadok, "TYPPZ") & "|" & If(B(riadok, "NEPPRIJEM"), "1", "0")
  End Function

  Private Sub ZakladnaPolozka(riadok As DataRow, pomer As Zaznam, poleKod As String, poleSuma As String, datum As Date)
    Dim suma As Object = Hodnota(riadok, poleSuma, GetType(Decimal))
    ' A zero amount creates no item. A missing amount creates one only when the item code is
    ' present, and then stores a null amount.
    If Not Convert.IsDBNull(suma) AndAlso Math.Abs(CDec(suma)) = 0D Then Return
    If Convert.IsDBNull(suma) AndAlso S(riadok, poleKod) = "" Then Return
    ' The lookup key joins the item code and the rate, for example code "X" with rate "H" gives
    ' "X|H".
    Dim kluc As String = S(riadok, poleKod) & "|" & S(riadok, "AKASADZBA")
    Dim polozka As String = Nothing
    If Not Konfiguracia.ZakladnePolozky.TryGetValue(kluc, polozka) Then ChybaMapovania("ZakladnePolozky", kluc)
    Dim platnost As Zaznam = Pridaj(GetType(tPamMzdove), "zaklad:" & N(riadok, "ID_PP") & ":" & poleSuma & ":" & datum.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture), Nothing)
    platnost.Polia("PamPracovnyPomer") = Ref(pomer)
    platnost.Polia("MzdovaPolozka") = Definicia(polozka, datum)
    platnost.Polia("Ciastka") = suma
    platnost.Polia("PlatnostOd") = datum
    ' Items for months before DatumStavu close at the day before the same day of the next month.
    ' Items for the DatumStavu month are left open.
    platnost.Polia("PlatnostDo") = If(datum < DatumStavu, datum.AddMonths(1).AddDays(-1), Nothing)
  End Sub

  Private Function NajdiKalendar(riadok As DataRow) As Object
    Dim kod As String = S(riadok, "CISPLANKAL")
    If kod = "" Then Return DBNull.Value
    Dim hodiny As Decimal = N(riadok, "DLZKAZMENY")
    ' The description joins the calendar code and shift length, so code "A" with 7.5 hours gives
    ' "STEP A; 7.5 h".
    Dim popis As String = "STEP " & kod & "; " & hodiny.ToString(Globalization.CultureInfo.InvariantCulture) & " h"
    ' A calendar matches if both the prefixed import code and the description match, or if either
    ' field simply equals the raw code.
    Return Hladaj(GetType(tPlanovacieKalendare), CriteriaOperator.Parse("(ImportFox=? And PopisKalendara=?) Or ImportFox=? Or PopisKalendara=?", "STEP:" & kod, popis, kod, kod))
  End Function

  Private Sub PripravRodinu()
    Dim spracovane As New HashSet(Of Integer)
    For Each riadok As DataRow In Riadky("mzdeti")
      Dim id As Integer = I(riadok, "ID_MZDETI")
      Dim zamestnanecId As Integer = I(riadok, "ID_MZ11")
      ' HashSet.Add returns False for an id already seen, so repeated child ids are skipped with a
      ' warning. So are ids that are not positive and children of an employee who was not
      ' imported.
      If id <= 0 OrElse Not spracovane.Add(id) OrElse Not Zamestnanci.ContainsKey(zamestnanecId) Then
        Vrat.Varovania.Add("mzdeti: duplicitný kľúč alebo chýbajúci zamestnanec.")
        Continue For
      End If
      Dim dieta As Zaznam = Pridaj(GetType(tPamRodina), "dieta:" & id, Nothing)
      dieta.Polia("PamKmen") = Ref(Zamestnanci(zamestnanecId))
      dieta.Polia("TypOsoby") = enumTypOsoby.Dieta
      dieta.Polia("Meno") = Hodnota(riadok, "DMENO", GetType(String))
      dieta.Polia("Priezvisko") = Hodnota(riadok, "DPRZ", GetType(String))
      ' The slash is removed so the personal number is stored as digits only.
      dieta.Polia("RodneCislo") = S(riadok, "DRODNECIS").Replace("/", "")
      dieta.Polia("DatumNarodenia") = Hodnota(riadok, "DDATNAR", GetType(Date))
      dieta.Polia("DanovyBonus") = Hodnota(riadok, "DANBONUS", GetType(Boolean))
      dieta.Polia("BonusOd") = Hodnota(riadok, "DDATZAC", GetType(Date))
      dieta.Polia("BonusDo") = Hodnota(riadok, "DDATKON", GetType(Date))
    Next
  End Sub
End Class
End Namespace

' Maintains one line of a cash journal document. The line holds receipt and expense amounts, base,
' VAT and total fields for each VAT level, allocation rows and a running number PC. When an amount
' is entered, the line marks PrebiehaPohyb as in progress and sets the direction (PV) on the
' parent DennikDoklad. It then reassigns the document type and number if needed, sets the VAT
' supplies and recomputes the VAT fields. PrepoctyPoZmeneCiastky then recomputes the totals,
' clears the in-progress mark, refreshes the UI and ends the edit. On load, four VAT items are
' built and the current per-level totals are saved; the later proportional split in NastavSpolu
' reads these saved values. On save, the allocation target row is checked, user defaults are
' stored, allocations may be dropped and PC is assigned.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tPenaznyDennik
    Inherits XpoEcoSunRocna


    Implements iPolSaldo

    ''' <summary>
    ''' Rozdiel medzi súčtom ceny a rozúčtovania
    ''' </summary>
    Public ReadOnly Property RozdielRozuctovania As Decimal
        Get
            ' Rows without VAT compare Prijem + Vydaj with the allocated Ciastka sum; VAT rows
            ' compare Zaklad instead. Example: Prijem 100, allocations 60 and 30, gives 10. An
            ' empty allocation collection sums to 0, so the full amount is returned.
            Dim pom As Decimal
            pom = 0
            If NieJeDPH() Then
                pom = (Prijem + Vydaj) - (From x As tPenaznyDennikRozuctovanie In Rozuctovanie
                                          Select x.Ciastka).Sum
            Else
                pom = (Zaklad) - (From x As tPenaznyDennikRozuctovanie In Rozuctovanie
                                  Select x.Ciastka).Sum
            End If

            Return pom
        End Get
    End Property


    Private Sub InicializujPolozkyDPH()
        ' The collection is rebuilt on every load. It holds exactly four items, in the order
        ' Nulová, Znížená, Znížená2, Základná, and each item points back to this row through
        ' Dennik.
        _PolozkyDPH = New XPCollectionSun(Uow, GetType(tPenaznyDennikDPH), False)

        _PolozkyDPH.Add(New tPenaznyDennikDPH(Uow) With {.Dennik = Me, .Typ = eHladinaDPH.Nulová})
        _PolozkyDPH.Add(New tPenaznyDennikDPH(Uow) With {.Dennik = Me, .Typ = eHladinaDPH.Znížená})
        _PolozkyDPH.Add(New tPenaznyDennikDPH(Uow) With {.Dennik = Me, .Typ = eHladinaDPH.Znížená2})
        _PolozkyDPH.Add(New tPenaznyDennikDPH(Uow) With {.Dennik = Me, .Typ = eHladinaDPH.Základná})
    End Sub

    ''' <summary>
    ''' This runs after XPO has filled the stored values, so NastavTempHodnoty saves the persisted
    ''' per-level totals rather than zeros.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        InicializujPolozkyDPH()
        NastavTempHodnoty()
    End Sub


    ''' <summary>
    ''' The copy gets Polozka equal to the item count of its document. Example: a document with 3
    ''' items gives Polozka 3.
    ''' </summary>
    Public Overrides Function Kopia() As XPObjectObneDor
        Dim o As tPenaznyDennik = MyBase.Kopia()
        o.Polozka = o.DennikDoklad.Polozky.Count
        Return o
    End Function

    Private Sub NastavCisloPovodnejFA()
        If Dobropis And NovyZaznam And Not String.IsNullOrEmpty(CisloKV) Then
            CisloPovodnejFA = CisloKV
            EndEdit()
        End If
    End Sub


    ''' <summary>
    ''' Order matters here. The allocation target check runs first, and only for the new allocation
    ''' version on rows that are not deleted. With application logic on, user defaults are stored
    ''' for new rows, allocations are pruned and PC is assigned, all before the base save. With
    ''' logic off, only the base save runs.
    ''' </summary>
    Protected Overrides Sub OnSaving()

        'rozuctovanieUhradyJU - kontrola cieloveho riadku
        If VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy AndAlso Not IsDeleted Then
            RozuctovanieUhradyJU.OverRiadok(Me, True)
        End If

        If Not AplikacnaLogikaVypnuta Then
            'NOTE: Potrebne pri oprave vyplaty ked sa v peneznom denniku zmaze polozka a zapise sa do dennika, 
            '      vtedy ta funkcia v Xpo nenastavi datum pohybu pre novy zaznam
            If NovyZaznam Then ZapisDatumPohybPreNovy()

            KontrolaRozuctovania()
            ZapisPoradoveCislo()
            MyBase.OnSaving()
        Else
            MyBase.OnSaving()
        End If

    End Sub

    Private Sub ZapisPoradoveCislo()
        ' PC is assigned only once, while it is still 0 or negative. The new value is the larger
        ' of two candidates: one above the highest PC in the unit of work (1 if there are no
        ' rows), and one above the highest PC within this document. Example: global maximum 41 and
        ' document maximum 12 give 42. A document without items leaves pomDoklad at 0.
        If PC <= 0 Then
            Dim pom As Integer
            If Not Uow.Query(Of tPenaznyDennik).Any Then
                pom = 1
            Else
                pom = Uow.Query(Of tPenaznyDennik).Max(Function(x) x.PC) + 1
            End If

            'PC doklady zatial nastavujem: 
            Dim pomDoklad As Integer 'Predosly doklad(Ak užívateľ zadáva doklady v zostupnom poradí nestačilo by toto predosle riešenie)
            If DennikDoklad.Polozky.Count > 0 Then 'vyuziva sa to pre fakturu, pri vlozeni prvej polozky v doklade
                pomDoklad = (From d As tPenaznyDennik In DennikDoklad.Polozky
                             Select d).Max(Function(x) x.PC) + 1
            End If

            PC = Math.Max(pom, pomDoklad)
        End If
    End Sub

    Private Sub KontrolaRozuctovania()

        ' Allocations are deleted when there is no PohybClenenie, or when its PrijemVydaj converts
        ' to True. They survive only when a classification exists whose PrijemVydaj is false.
        If If(PohybClenenie IsNot Nothing, CBool(PohybClenenie.PrijemVydaj), True) AndAlso
            Rozuctovanie.Count > 0 Then
            Uow.Delete(Rozuctovanie)
        End If
    End Sub

    Public Sub ZapisDatumPohybPreNovy()
        ' Stores the date, and the classification Oid for receipts or expenses, as the user's
        ' defaults. Prijem is checked first, so a row with both amounts stores only the receipt
        ' classification. Settings held in a different unit of work are committed at once;
        ' settings sharing Uow are saved with this row.
        AplikaciaDataEcoSun.Nastavenia.Uzivatel.JuPenaznyDennikDatum = Datum
        If PohybClenenie IsNot Nothing Then
            If Prijem <> 0 Then
                AplikaciaDataEcoSun.Nastavenia.Uzivatel.JuPohybCleneniePrijem = PohybClenenie.Oid
            ElseIf Vydaj <> 0 Then
                AplikaciaDataEcoSun.Nastavenia.Uzivatel.JuPohybClenenieVydaj = PohybClenenie.Oid
            End If
        End If
        If Not AplikaciaDataEcoSun.Nastavenia.Uzivatel.Uow Is Uow Then
            AplikaciaDataEcoSun.Nastavenia.Uzivatel.Uow.CommitChanges()
        End If
    End Sub


    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private Sub NastavTempHodnoty()
        ' Saves the per-level totals as they stand before an amount change. NastavSpolu uses them
        ' as split ratios, so they must not already reflect the new value.
        TempSpoluZakladna = SpoluZakladna
        TempSpoluZnizena = SpoluZnizena
        TempSpoluZnizena2 = SpoluZnizena2
        TempSpoluNulova = ZakladNulova
    End Sub


    Public Sub InicializujPoliaDPH(ByVal propertyName As String)
        Dim TypDPH As eHladinaDPH

        ' The default level is Základná, or Nulová when the journal agenda is Devizova. All VAT
        ' fields are cleared before the check, so a row without VAT ends with every field at zero.
        TypDPH = eHladinaDPH.Základná
        If DennikDoklad.AgendaDennik.Devizova Then
            TypDPH = eHladinaDPH.Nulová
        End If

        VynulujPoliaDPH()
        If NieJeDPH() Then Exit Sub

        ' If PredkontaciaJU or its DphSadzba is Nothing, the null-conditional yields Nothing and
        ' no Case matches, so the default level stays. For a reduced rate, Uroven chooses between
        ' Znížená and Znížená2.
        Select Case PredkontaciaJU?.DphSadzba?.TypDph
            Case eDphTyp.Nulová
                TypDPH = eHladinaDPH.Nulová
            Case eDphTyp.Znížená
                If PredkontaciaJU.DphSadzba.Uroven = eDphUroven.Prvá Then
                    TypDPH = eHladinaDPH.Znížená
                Else
                    TypDPH = eHladinaDPH.Znížená2
                End If
            Case eDphTyp.Základná
                TypDPH = eHladinaDPH.Základná
        End Select

        NastavSpolu(propertyName, TypDPH)
    End Sub

    'Nastavenie Ceny s Dph na primetone mnozstvo podla predosleho koeficientu
    Private Sub NastavSpolu(propertyName As String, TypDPH As eHladinaDPH)

        ' Spolu is the sum of the saved totals for all four levels. When it is 0, or a VAT rate is
        ' present on the posting, the whole value of propertyName goes to the single chosen level.
        ' Otherwise it is split by the saved ratios.
        Dim Spolu As Decimal = TempSpoluNulova + TempSpoluZakladna + TempSpoluZnizena + TempSpoluZnizena2
        If Spolu = 0 Or Not PredkontaciaJU?.DphSadzba Is Nothing Then
            Select Case TypDPH
                Case eHladinaDPH.Základná
                    SpoluZakladna = GetMemberValue(propertyName)
                Case eHladinaDPH.Znížená
                    SpoluZnizena = GetMemberValue(propertyName)
                Case eHladinaDPH.Znížená2
                    SpoluZnizena2 = GetMemberValue(propertyName)
                Case eHladinaDPH.Nulová
                    ZakladNulova = GetMemberValue(propertyName)
            End Select
        Else

            ' Example of the split: saved totals Základná 60 and Znížená 40 make Spolu 100. A new
            ' value of 200 then gives Základná 120 and Znížená 80, with the other levels at 0.
            Dim KoefNulova As Decimal = TempSpoluNulova / Spolu
            Dim KoefZakladna As Decimal = TempSpoluZakladna / Spolu
            Dim KoefZnizena As Decimal = TempSpoluZnizena / Spolu
            Dim KoefZnizena2 As Decimal = TempSpoluZnizena2 / Spolu

            ZakladNulova = CDec(GetMemberValue(propertyName)) * KoefNulova
            SpoluZnizena = CDec(GetMemberValue(propertyName)) * KoefZnizena
            SpoluZnizena2 = CDec(GetMemberValue(propertyName)) * KoefZnizena2
            SpoluZakladna = CDec(GetMemberValue(propertyName)) * KoefZakladna

            Dim Rozdiel As Decimal
            Rozdiel = Celkom - CDec(GetMemberValue(propertyName))
            SpoluZakladna = If(Rozdiel > 0, SpoluZakladna - Rozdiel, SpoluZakladna + Rozdiel)
        End If
    End Sub

    Private Sub NastavPoliaDPH(ByVal propertyName As String)
        ' The whole method is skipped while a movement is in progress. This keeps the property
        ' writes inside it from starting it again.
        If PrebiehaPohyb = ePoklPohyb.Nič Then
            ' The receipt side wins when a receipt amount is present or zero items are allowed. If
            ' the opposite side is filled, or the document has no number or type, numbering and
            ' VAT supplies are reassigned and Vydaj is cleared. After that clearing, the expense
            ' branch below fires only when VydajCM is non-zero.
            If (Prijem <> 0 Or PrijemCM <> 0 Or PovolNulovePolozky) Then
                PrebiehaPohyb = ePoklPohyb.Príjem
                DennikDoklad.PV = ePoklPohyb.Príjem
                If (Vydaj <> 0 Or VydajCM <> 0 Or DennikDoklad.CisloDokladu = 0 Or DennikDoklad.DruhDokladu Is Nothing) Then
                    DennikDoklad.NastavDruhCislo()
                    NastavDphPlnenia()
                    Vydaj = 0
                End If
            End If

            If (Vydaj <> 0 Or VydajCM <> 0) Then
                PrebiehaPohyb = ePoklPohyb.Výdaj
                DennikDoklad.PV = ePoklPohyb.Výdaj
                If (Prijem <> 0 Or PrijemCM <> 0 Or DennikDoklad.CisloDokladu = 0 Or DennikDoklad.DruhDokladu Is Nothing) Then
                    DennikDoklad.NastavDruhCislo()
                    NastavDphPlnenia()

                    Prijem = 0
                End If
            End If

            'Treba spocitat az ked bude mat zaznam nejaku hodnotu
            VypocitajPoliaDPH(propertyName)
            PrepoctyPoZmeneCiastky()
        End If
    End Sub

    Public Sub VynulujPoliaDPH()
        ' The zero level has only a base field here. The three rated levels each clear their base,
        ' VAT and total fields.
        ZakladNulova = 0

        ZakladZakladna = 0
        ZakladZnizena = 0
        ZakladZnizena2 = 0
        DphZakladna = 0
        DphZnizena = 0
        DphZnizena2 = 0
        SpoluZakladna = 0
        SpoluZnizena = 0
        SpoluZnizena2 = 0

    End Sub


    Private Sub VypocitajPoliaDPH(ByVal propertyName As String)

        ' Rows without VAT are zeroed first, but the calculation still runs unless
        ' SposobVypoctuDPH is Nepocitat.
        If NieJeDPH() Then VynulujPoliaDPH()
        If SposobVypoctuDPH = eJuSposobVypoctuDPH.Nepocitat Then Exit Sub

        Dim DaneCena As Decimal
        Dim ZakladneCena As Decimal

        ' The edited property picks the direction. Editing a total or a VAT rate uses
        ' VypocitajCenyZhora with retail character, and the result is written back to the same
        ' level's base and total. A property name that matches no block changes neither base nor
        ' total.
        If propertyName = "SpoluZakladna" Or propertyName = "DphSadzbaZakladna" Then 'Výpočet: Cena - DPH - Základna { ak sa zadáva mimo ceny, tak bude aj DPh predtým, ako sa zadáva cena s DPH}
            DaneCena = ZakladZakladna
            ZakladneCena = SpoluZakladna
            PrepoctyOasis.VypocitajCenyZhora(DaneCena, ZakladneCena, DphSadzbaZakladna, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, True)
            SpoluZakladna = ZakladneCena
            ZakladZakladna = DaneCena
        End If

        If propertyName = "SpoluZnizena" Or propertyName = "DphSadzbaZnizena" Then 'Výpočet: Cena - DPH - Základna { ak sa zadáva mimo ceny, tak bude aj DPh predtým, ako sa zadáva cena s DPH}
            ZakladneCena = ZakladZnizena
            DaneCena = SpoluZnizena
            PrepoctyOasis.VypocitajCenyZhora(ZakladneCena, DaneCena, DphSadzbaZnizena, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, True)
            SpoluZnizena = DaneCena
            ZakladZnizena = ZakladneCena
        End If

        If propertyName = "SpoluZnizena2" Or propertyName = "DphSadzbaZnizena2" Then 'Výpočet: Cena - DPH - Základna { ak sa zadáva mimo ceny, tak bude aj DPh predtým, ako sa zadáva cena s DPH}
            DaneCena = ZakladZnizena2
            ZakladneCena = SpoluZnizena2
            PrepoctyOasis.VypocitajCenyZhora(DaneCena, ZakladneCena, DphSadzbaZnizena2, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, True)
            SpoluZnizena2 = ZakladneCena
            ZakladZnizena2 = DaneCena
        End If

        ' Editing a base uses VypocitajCenyZdola with wholesale character to get the level's total
        ' from its base and rate.
        If propertyName = "ZakladZakladna" Then 'Výpočet: Základna - Cena - DPH { Zadáva sa predajná cena bez DPH}
            ZakladneCena = ZakladZakladna
            DaneCena = SpoluZakladna
            PrepoctyOasis.VypocitajCenyZdola(ZakladneCena, DaneCena, DphSadzbaZakladna, eCharakterCeny.Veľkoobchodná, ZaokruhlenieCien, True)
            SpoluZakladna = DaneCena
            ZakladZakladna = ZakladneCena
        End If

        If propertyName = "ZakladZnizena" Then 'Výpočet: Základna - Cena - DPH { Zadáva sa predajná cena bez DPH}
            DaneCena = ZakladZnizena
            ZakladneCena = SpoluZnizena
            PrepoctyOasis.VypocitajCenyZdola(DaneCena, ZakladneCena, DphSadzbaZnizena, eCharakterCeny.Veľkoobchodná, ZaokruhlenieCien, True)
            SpoluZnizena = ZakladneCena
            ZakladZnizena = DaneCena
        End If

        If propertyName = "ZakladZnizena2" Then 'Výpočet: Základna - Cena - DPH { Zadáva sa predajná cena bez DPH}
            ZakladneCena = ZakladZnizena2
            DaneCena = SpoluZnizena2
            PrepoctyOasis.VypocitajCenyZdola(ZakladneCena, DaneCena, DphSadzbaZnizena2, eCharakterCeny.Veľkoobchodná, ZaokruhlenieCien, True)
            SpoluZnizena2 = DaneCena
            ZakladZnizena2 = ZakladneCena
        End If

        ' VAT for every rated level is recomputed as total minus base, whichever level was edited.
        ' This keeps VAT consistent with the rounded figures. Example: base 100 and total 120 give
        ' Dph 20.
        DphZakladna = SpoluZakladna - ZakladZakladna
        DphZnizena = SpoluZnizena - ZakladZnizena
        DphZnizena2 = SpoluZnizena2 - ZakladZnizena2
    End Sub

    Public Sub NastavPohybyPrijemCM()
        ' Foreign-currency receipt. The direction is set and, when needed, numbering is reassigned
        ' and both expense amounts are cleared. PrebiehaPohyb is reset to Nič before Prijem is
        ' converted from PrijemCM using the document Kurz and ZaokruhlenieCien.
        If PrebiehaPohyb = ePoklPohyb.Nič Then
            If (Prijem <> 0 Or PrijemCM <> 0) Then
                PrebiehaPohyb = ePoklPohyb.Príjem
                DennikDoklad.PV = ePoklPohyb.Príjem
                If (Vydaj <> 0 Or VydajCM <> 0 Or DennikDoklad.CisloDokladu = 0 Or DennikDoklad.DruhDokladu Is Nothing) Then
                    DennikDoklad.NastavDruhCislo()
                    Vydaj = 0
                    VydajCM = 0
                End If

                PrebiehaPohyb = ePoklPohyb.Nič
                Prijem = PrepoctyOasis.DajCenuZoZahranicnej(PrijemCM, DennikDoklad.Kurz, ZaokruhlenieCien)
                PrepoctyPoZmeneCiastky()
            End If
        End If
    End Sub

    Public Sub NastavPohybyVydajCM()
        ' Mirror of NastavPohybyPrijemCM for expenses. It clears both receipt amounts and converts
        ' VydajCM into Vydaj at the document Kurz.
        If PrebiehaPohyb = ePoklPohyb.Nič Then
            If (Vydaj <> 0 Or VydajCM <> 0) Then
                PrebiehaPohyb = ePoklPohyb.Výdaj
                DennikDoklad.PV = ePoklPohyb.Výdaj
                If (Prijem <> 0 Or PrijemCM <> 0 Or DennikDoklad.CisloDokladu = 0 Or DennikDoklad.DruhDokladu Is Nothing) Then
                    DennikDoklad.NastavDruhCislo()
                    Prijem = 0
                    PrijemCM = 0
                End If

                PrebiehaPohyb = ePoklPohyb.Nič
                Vydaj = PrepoctyOasis.DajCenuZoZahranicnej(VydajCM, DennikDoklad.Kurz, ZaokruhlenieCien)
                PrepoctyPoZmeneCiastky()
            End If
        End If
    End Sub

    Private Sub NastavZjednodusenyERP()

        ' ERP is set only on the cash-desk agenda when the document has no direction (PV 0) and a
        ' rated base is non-zero. ZakladNulova is not part of this test.
        If (DennikDoklad.PV = 0 AndAlso DennikDoklad.AgendaDennik.Kod = eJUagenda.Pokladna) And
           (ZakladZakladna <> 0 Or ZakladZnizena <> 0 Or ZakladZnizena2 <> 0) Then

            ERP = True
        Else
            ERP = False
        End If

        ' ZjednodusenyDoklad uses the same base test, but requires the expense direction.
        If (DennikDoklad.PV = ePoklPohyb.Výdaj AndAlso DennikDoklad.AgendaDennik.Kod = eJUagenda.Pokladna) And
           (ZakladZakladna <> 0 Or ZakladZnizena <> 0 Or ZakladZnizena2 <> 0) Then

            ZjednodusenyDoklad = True
        Else
            ZjednodusenyDoklad = False
        End If
    End Sub

    ''' <summary>
    ''' Every price calculation and currency conversion here uses this rounding. A subclass can
    ''' override it to change rounding for the whole row.
    ''' </summary>
    Public Overridable Function ZaokruhlenieCien() As eZaokruhlenie
        Return eZaokruhlenie.Obchodné
    End Function


    Private Sub PrepoctyPoZmeneCiastky()

        ' If nothing moves, the document numbering is cleared first. The totals are then
        ' recomputed before the in-progress mark is reset and the UI callback, when set, is
        ' invoked. EndEdit comes last.
        KontrolaZiadnehoPohybu()

        Prepocet()
        PrebiehaPohyb = ePoklPohyb.Nič
        If Not DennikDoklad.FuncAktualizujUI Is Nothing Then
            DennikDoklad.FuncAktualizujUI.Invoke()
        End If
        EndEdit()
    End Sub


    Public Overrides Sub Prepocet()
        MyBase.Prepocet()
        ' Zaklad includes the zero-level base, while Dph sums only the three rated levels.
        ' Example: Základná 100+20, Znížená 50+5 and Nulová 30 give Zaklad 180 and Dph 25. The
        ' per-level totals are then rebuilt as base plus VAT.
        Zaklad = ZakladZakladna + ZakladZnizena + ZakladZnizena2 + ZakladNulova
        Dph = DphZakladna + DphZnizena + DphZnizena2
        SpoluZakladna = ZakladZakladna + DphZakladna
        SpoluZnizena = ZakladZnizena + DphZnizena
        SpoluZnizena2 = ZakladZnizena2 + DphZnizena2

        ' Document sums are refreshed only outside XPO loading and saving, when a document exists
        ' and application logic is on.
        If Not IsLoading And Not IsSaving And DennikDoklad IsNot Nothing And Not Uow.AplikacnaLogikaVypnuta Then
            DennikDoklad.Sumcen()
        End If

    End Sub

    Private Sub KontrolaZiadnehoPohybu()
        ' Applies when the four amounts sum to 0, zero items are not allowed and there is no
        ' DokladFS. The document then loses its direction, number and type, and NastavDruhCislo is
        ' triggered again the next time an amount is entered.
        If (Prijem + PrijemCM + Vydaj + VydajCM = 0) And Not PovolNulovePolozky And DennikDoklad.DokladFS Is Nothing Then
            DennikDoklad.PV = ePoklPohyb.Nič
            DennikDoklad.CisloDokladu = 0
            DennikDoklad.DruhDokladu = Nothing
        End If
    End Sub

    Private Sub PohybCleneniePolozka(ByVal lPohybClenenie As eJUpohyb, ByVal ciastka As Decimal)
        ' The Xsf amounts are cleared on every call, but only the S0xx field matching the
        ' classification is written. Other S0xx fields keep their values until NulovanieS0 runs.
        ' PriebeznaPolozka and Rozuctovanie write nothing.
        XsfPrijem = 0
        XsfVydaj = 0
        Select Case lPohybClenenie
            Case eJUpohyb.PredajTovaru_14
                S014 = ciastka
            Case eJUpohyb.PredajVyrobkovAsluzieb_15
                S015 = ciastka
            Case eJUpohyb.InePovysujuce_16
                S016 = ciastka
            Case eJUpohyb.Zasoby_18
                S018 = ciastka
            Case eJUpohyb.Sluzby_19
                S019 = ciastka
            Case eJUpohyb.Mzdy_20
                S020 = ciastka
            Case eJUpohyb.PlatbyDoFondov_21
                S021 = ciastka
            Case eJUpohyb.OstatneVydavky_22
                S022 = ciastka
            Case eJUpohyb.TvorbaSocialnehoFondu_23
                S023 = ciastka
            Case eJUpohyb.DPH_25
                S025 = ciastka
            Case eJUpohyb.ZdanenePriZdrojiZrazkou_24
                S024 = ciastka
            Case eJUpohyb.UveryDotacieDaryVklady_26
                S026 = ciastka
            Case eJUpohyb.SocialnyFondTvorba_27
                S027 = ciastka
            Case eJUpohyb.NakupInvesticFinancMajetku_28
                S028 = ciastka
            Case eJUpohyb.PlatbaDaneZprijmu_29
                S029 = ciastka
            Case eJUpohyb.PlatbaDPH_30
                S030 = ciastka
            Case eJUpohyb.SpotrebaDaryRezerva_31
                S031 = ciastka
            Case eJUpohyb.SocialnyFondCerpanie_32
                S032 = ciastka
            Case eJUpohyb.SocialnyFondNevykazovany
                Dim SocFondNevykazovany As Boolean = True
                If SocFondNevykazovany Then
                    XsfPrijem = ciastka
                End If
            Case eJUpohyb.PriebeznaPolozka
            Case eJUpohyb.Rozuctovanie
        End Select
    End Sub

    Private Sub NulovanieS0()
        S014 = 0
        S015 = 0
        S016 = 0
        S018 = 0
        S019 = 0
        S020 = 0
        S021 = 0
        S022 = 0
        S023 = 0
        S024 = 0
        S025 = 0
        S026 = 0
        S027 = 0
        S028 = 0
        S029 = 0
        S030 = 0
        S031 = 0
        S032 = 0

    End Sub
    ''' <summary>
    ''' The four levels are set in the order Nulová, Znížená, Znížená2, Základná, each passing its
    ''' own property ByRef.
    ''' </summary>
    Public Sub NastavDphPlnenia()
        NastavDphPlnenie(DphPlnenieNulova, eHladinaDPH.Nulová)
        NastavDphPlnenie(DphPlnenieZnizena, eHladinaDPH.Znížená)
        NastavDphPlnenie(DphPlnenieZnizena2, eHladinaDPH.Znížená2)
        NastavDphPlnenie(DphPlnenieZakladna, eHladinaDPH.Základná)
    End Sub
    ''' <summary>
    ''' A property passed ByRef is copied back by VB after the call, so the early exits still update
    ''' the passed property. For non-payers, an expense direction takes DphPlnenieVystupNeplatca and
    ''' any other direction takes DphPlnenieVstupNeplatca.
    ''' </summary>
    Public Sub NastavDphPlnenie(ByRef plnenie As tDphPlnenie, ByVal hladina As eHladinaDPH)
        Dim lplnenie As tDphPlnenie = Nothing
        If Not AplikaciaDataEcoSun.PlatcaDPH Then
            If DennikDoklad.PV = ePoklPohyb.Výdaj Then
                lplnenie = Uow.DphPlnenieVystupNeplatca
            Else
                lplnenie = Uow.DphPlnenieVstupNeplatca
            End If
            plnenie = lplnenie

            Exit Sub
        End If

        ' When the document does not compute VAT, any existing supply is overwritten with the
        ' non-VAT supply.
        If DennikDoklad.DphVypocet = eDphVypocet.Nepočítať Then
            lplnenie = DajDphPlnenieNepocitat()
            plnenie = lplnenie
            Exit Sub
        End If

        ' An existing supply is kept. Only a missing one is filled from the agenda defaults: the
        ' zero-rate pair for Nulová, the general pair for the other levels, chosen by direction.
        If hladina = eHladinaDPH.Nulová Then
            If plnenie Is Nothing Then
                plnenie = If(DennikDoklad.PV = ePoklPohyb.Výdaj, DennikDoklad.AgendaDennik.DphPlnenieNulovaVydaj, DennikDoklad.AgendaDennik.DphPlnenieNulovaPrijem)
            End If
        Else
            If plnenie Is Nothing Then
                plnenie = If(DennikDoklad.PV = ePoklPohyb.Výdaj, DennikDoklad.AgendaDennik.DphPlnenieVydaj, DennikDoklad.AgendaDennik.DphPlneniePrijem)
            End If
        End If

        Select Case hladina
            Case eHladinaDPH.Nulová
                DphPlnenieNulova = plnenie
            Case eHladinaDPH.Znížená
                DphPlnenieZnizena = plnenie
            Case eHladinaDPH.Znížená2
                DphPlnenieZnizena2 = plnenie
            Case eHladinaDPH.Základná
                DphPlnenieZakladna = plnenie
        End Select

    End Sub

    Public Function DajDphPlnenieNepocitat() As tDphPlnenie
        ' Expense documents look up code N02 and all others N01. The lookup runs in the same unit
        ' of work.
        Dim kod As String = String.Empty
        If DennikDoklad.PV = ePoklPohyb.Výdaj Then
            kod = "N02"
        Else
            kod = "N01"
        End If
        Return DataSpolfunEcoSun.DajPlnenieNevstupujeDoDPH(kod, Uow)

    End Function

    '-------- Zapis 202,3,4 Do pokladnice ------------
    Public Sub Zapis202_3_4_DoDennika(ByVal pSaldo As tSaldo)

        ' The multiplier stays 1 and is passed unchanged to UhradaDPH.
        Dim pZnamienkoVynasobenia As Decimal = 1
        ' ak je priznak v saldo „Záloha“, tak sa zapíše z príjmu záloha z výdaja preddavok 
        'ak je v saldo v znamienkach opak, tak v prípade záloha sa vždy zapíše ako prijatá záloha
        'ak je v saldo v znamienkach opak, tak v prípade preddavok sa vždy zapíše ako vrátený preddavok
        If pSaldo.Rozdiel < 0 And pSaldo.TypPlatby = eTypPlatbySaldo.Príjem Or
           pSaldo.Rozdiel >= 0 And pSaldo.TypPlatby = eTypPlatbySaldo.Výdaj Then

            Vydaj = Saldo.Predpis
        Else
            Prijem = Saldo.Predpis
        End If

        ' Only new rows receive a document type and number. VAT supplies are then set before the
        ' VAT and other payment parts are written.
        If NovyZaznam Then
            DennikDoklad.NastavDruhCislo()
        End If

        NastavDphPlnenia()
        UhradaDPH(pSaldo, pZnamienkoVynasobenia)
        UhradaOstatne(pSaldo, False)
    End Sub

End Class

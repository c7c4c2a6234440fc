' Builds receipts (tParagon) for the fiscal printer from other documents and handles cash-drawer
' movements and payment summaries. A return receipt mirrors an issued receipt with negated
' quantities and swapped line types, an invoice receipt copies the invoice lines, and a payment
' receipt holds one zero-rate payment line. Every builder gets its header from VratParagonNovy, or
' reuses an existing receipt after deleting its lines and payments. It then adds tParagonPol lines
' numbered from 1 in source order. The drawer helpers suggest an opening deposit and create signed
' tZasuvka movements, and the VratZoznamPlatidiel overloads fold receipt payments into a
' dictionary through ZoznamPlatidielAktualizuj.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors

Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class FiscalEcoSun
#Region "FISCAL"


    ''' <summary> Vrati doklad paragon - vratenie tovaru - vytvoreny z uz vystaveneho paragonu </summary>
    Public Function VratParagonVratenie(Original As tParagon, PotvrdeneUidPovodneho As String) As tParagon
        Dim Paragon As tParagon
        Dim ParPolozka As tParagonPol

        ' The new receipt is created in the original's unit of work and keeps the original's
        ' origin, so both objects are handled by the same session.
        Paragon = VratParagonNovy(Original.Uow, tParagon.eTypHlavicky.Normalna, Original.Povod)
        Paragon.ZakaznickaKarta = Original.ZakaznickaKarta

        ' In Duty mode the MimoEU and Destinacia values are copied by member name; outside Duty
        ' mode the new receipt gets neither.
        If ADE.SpolocneAppDataEcoSun.Duty Then
            ' EcoSun 2.25.16 - DUTY - export XML
            Paragon.SetMemberValue("MimoEU", Original.GetMemberValue("MimoEU"))
            Paragon.SetMemberValue("Destinacia", Original.GetMemberValue("Destinacia"))
        End If

        Dim Poradie As Integer
        For Each Polozka In Original.Polozky.OfType(Of tParagonPol)().OrderBy(Function(x) x.Poradie)
            ' Lines that are already cancelled are not returned a second time.
            If Polozka.TypPolozky = tParagonPol.eTypPolozky.NormalnaStorno Or Polozka.TypPolozky = tParagonPol.eTypPolozky.Storno Then Continue For
            Poradie += 1

            ParPolozka = New tParagonPol(Paragon.Uow)
            Paragon.Polozky.Add(ParPolozka)

            ' The type is mirrored so that the return undoes the original. A surcharge becomes an
            ' individual discount and the reverse, negative and returned lines become normal,
            ' returnable and sold packaging swap, notes stay notes, and anything else becomes
            ' Vratenie. The barcode check after the copy can still force VratnyObal.
            Select Case Polozka.TypPolozky
                Case tParagonPol.eTypPolozky.Prirazka
                    ParPolozka.TypPolozky = tParagonPol.eTypPolozky.ZlavaIndividualna

                Case tParagonPol.eTypPolozky.ZlavaIndividualna
                    ParPolozka.TypPolozky = tParagonPol.eTypPolozky.Prirazka

                Case tParagonPol.eTypPolozky.ZapornaPolozka, tParagonPol.eTypPolozky.Vratenie
                    ParPolozka.TypPolozky = tParagonPol.eTypPolozky.Normalna

                Case tParagonPol.eTypPolozky.Poznamka
                    ParPolozka.TypPolozky = tParagonPol.eTypPolozky.Poznamka

                Case tParagonPol.eTypPolozky.VratnyObal
                    ParPolozka.TypPolozky = tParagonPol.eTypPolozky.PredajObal

                Case tParagonPol.eTypPolozky.PredajObal
                    ParPolozka.TypPolozky = tParagonPol.eTypPolozky.VratnyObal

                Case Else
                    ParPolozka.TypPolozky = tParagonPol.eTypPolozky.Vratenie

            End Select

            ParPolozka.Poradie = Poradie
            ParPolozka.SkladKarta = Polozka.SkladKarta
            ParPolozka.CisloPolozky = Polozka.CisloPolozky
            ParPolozka.NazovPolozky = Polozka.NazovPolozky
            ParPolozka.MJ = Polozka.MJ
            ParPolozka.MJPV = Polozka.MJPV

            'Data na standardne vratenie
            ParPolozka.Vydaj = -Polozka.Vydaj
            ' Both quantity fields and the package count are negated (Vydaj 3 becomes -3) while
            ' prices keep their sign, so the line total is reversed through the quantity alone.
            ParPolozka.Vydaj_mj = -Polozka.Vydaj_mj
            ParPolozka.Balenie = -Polozka.Balenie

            'Data na odpocitavanie Fiskalnej
            ParPolozka.DphSadzba = Polozka.DphSadzba
            ' Only the VAT rate and the net and gross unit prices are copied; the pre-discount and
            ' price-list prices are left unset here.
            ParPolozka.CenaBezDph = Polozka.CenaBezDph
            ParPolozka.CenaDph = Polozka.CenaDph

            'Ref udaje - pri vratneniach z predaja na predajni
            ParPolozka.RefVratDatum = Original.Datum
            ParPolozka.RefVratCislo = Original.CisloDokladu
            ' The reference UID comes from the caller's confirmed value, not from the original
            ' receipt object.
            ParPolozka.RefVratUid = PotvrdeneUidPovodneho

            ' BARCODE
            If VratJePolozkaVratnyObal(ParPolozka) Then ParPolozka.TypPolozky = tParagonPol.eTypPolozky.VratnyObal

        Next


        VratParagonVratenie = Paragon
    End Function

    ''' <summary>
    ''' Keeps at most one receipt per invoice. If the document already has receipts, the first one
    ''' is reused with its lines and payments deleted; otherwise a new one is created and attached.
    ''' Repeated calls therefore rebuild that receipt instead of adding new ones.
    ''' </summary>
    Public Function VratParagonFaktura(Doklad As tDokladVE) As tParagon
        Dim Paragon As tParagon
        Dim ParPolozka As tParagonPol

        If Doklad.Paragony.Count = 0 Then
            Paragon = VratParagonNovy(Doklad.Uow, tParagon.eTypHlavicky.Normalna, tParagon.ePovod.Oasis)
            Doklad.Paragony.Add(Paragon)
        Else
            Paragon = DirectCast(Doklad.Paragony(0), tParagon)
            Paragon.Uow.Delete(Paragon.Polozky)
            Paragon.Uow.Delete(Paragon.Platby)
        End If

        Paragon.ZakaznickaKarta = Doklad.ZakaznickaKarta

        Dim Poradie As Integer
        ' Invoice lines are read in iPoradieRiadku order. Lines whose SpoluDPH is zero are skipped
        ' and take no receipt number.
        For Each Polozka In Doklad.Polozky.OfType(Of tPolFS)().OrderBy(Function(x) x.iPoradieRiadku)
            If Polozka.SpoluDPH = 0 Then Continue For
            Poradie += 1
            ParPolozka = New tParagonPol(Doklad.Uow)
            Paragon.Polozky.Add(ParPolozka)

            ' The type is set in steps, and each later check overrides the earlier ones: sign of
            ' Vydaj, returnable packaging, sold packaging, discount, summary line. For example, a
            ' discount line with CenaDph 5 ends as ZlavaIndividualna even when Vydaj is negative.
            ParPolozka.TypPolozky = If(Polozka.Vydaj >= 0, tParagonPol.eTypPolozky.Normalna, tParagonPol.eTypPolozky.Vratenie)
            ' An empty invoice line name falls back to the stock card's catalog name; with no
            ' stock card the null-conditional yields Nothing.
            ParPolozka.NazovPolozky = If(Polozka.Nazov.IsEmpty, Polozka.SkladKarta?.Katalog.Nazov, Polozka.Nazov)

            ' BARCODE - vratny obal
            If VratJePolozkaVratnyObal(Polozka) Then ParPolozka.TypPolozky = tParagonPol.eTypPolozky.VratnyObal

            ' prehodis udaj - viac hodi na vystup
            ' prehodis udaj - v docasnom stave prehodime na vystup, aby to tak bolo kym sa nechyti ako budu fungovat zlavy
            If VratJePolozkaPredajObal(Polozka) Then ParPolozka.TypPolozky = tParagonPol.eTypPolozky.PredajObal

            ' A discount line with positive CenaDph becomes an individual discount. Zero or
            ' negative CenaDph makes it a surcharge.
            If Polozka.CharakterPolozky = eCharakterPolozky.Zlava Then ParPolozka.TypPolozky = If(Polozka.CenaDph > 0, tParagonPol.eTypPolozky.ZlavaIndividualna, tParagonPol.eTypPolozky.Prirazka)
            ' Summary lines become note lines carrying the note text stripped of leading and
            ' trailing CR, LF and spaces. This check runs last, so it wins over every earlier
            ' type.
            If Polozka.TypZbernejPolozky = eTypZbernaPolozka.SumarnaPolozka Then
                ParPolozka.TypPolozky = tParagonPol.eTypPolozky.Poznamka
                ParPolozka.NazovPolozky = Polozka.PoznamkaText.Trim(ControlChars.Cr, ControlChars.Lf, " "c)
            End If

            ParPolozka.Poradie = Poradie
            ' The catalog number is Nothing when the line has no stock card.
            ParPolozka.CisloPolozky = Polozka.SkladKarta?.Katalog.Cislo
            ParPolozka.SkladKarta = Polozka.SkladKarta

            '[ data na standardne vratenie ]
            ParPolozka.Vydaj = Polozka.Vydaj
            ' Quantities keep the invoice's sign here, unlike the return receipt, which negates
            ' them.
            ParPolozka.Vydaj_mj = Polozka.Vydaj_mj
            ParPolozka.Balenie = Polozka.Balenie
            ParPolozka.MJ = Polozka.MJ
            ParPolozka.MJPV = Polozka.MJPV

            '[ data na odpocitavanie Fiskalnej ]
            ParPolozka.DphSadzba = Polozka.DphSadzba
            ParPolozka.CenaDph = Polozka.CenaDph
            ' Besides the final prices, the prices before both discount kinds and the price-list
            ' prices are also carried over for gross and net.
            ParPolozka.CenaDphPredZlD = Polozka.CenaDphPredZlD
            ParPolozka.CenaDphPredZlP = Polozka.CenaDphPredZlP
            ParPolozka.CenaDphCennik = Polozka.CenaDphCennik

            ParPolozka.CenaBezDph = Polozka.CenaBezDph
            ParPolozka.CenaBezDphPredZlD = Polozka.CenaBezDphPredZlD
            ParPolozka.CenaBezDphPredZlP = Polozka.CenaBezDphPredZlP
            ParPolozka.CenaBezDphCennik = Polozka.CenaBezDphCennik
        Next

        VratParagonFaktura = Paragon
    End Function

    ''' <summary>
    ''' Builds the receipt for one payment of an invoice. If the payment already points to a receipt
    ''' that pUow can find, that receipt is emptied and reused. Otherwise a new UhradaFaktury header
    ''' is created, and it is not linked back to pUhrada here.
    ''' </summary>
    Public Function VratParagonUhradaFaktury(pUow As UnitOfWorkEcoSun, pUhrada As tSaldoPol, pStorno As (DateTime, Integer, String)) As tParagon
        'NOVA FISCAL UHRADA CIASTOCNA active na Predajnej
        Dim Paragon As tParagon = Nothing
        Dim ParPolozka As tParagonPol
        Dim DphSadzba As tDphSadzba
        Dim pocet As Integer = 1

        ' An empty ParagonOid skips the lookup, so Paragon stays Nothing and a new header is made.
        If Not pUhrada.ParagonOid.IsEmpty Then Paragon = pUow.FindObjectByOid(Of tParagon)(pUhrada.ParagonOid, False)

        If (Paragon IsNot Nothing) Then

            Paragon.Uow.Delete(Paragon.Polozky)
            Paragon.Uow.Delete(Paragon.Platby)

        Else

            Paragon = VratParagonNovy(pUow, tParagon.eTypHlavicky.UhradaFaktury, tParagon.ePovod.Oasis)

        End If

        ' The zero-percent VAT rate is looked up by the criterion Percento = 0. If no such rate
        ' exists, FindObject returns Nothing and the line gets no rate.
        DphSadzba = pUow.FindObject(Of tDphSadzba)(
            CriteriaOperator.Parse(String.Format("{0} = 0", NameOf(tDphSadzba.Percento))))

        ' The receipt has exactly one line, always numbered 1.
        ParPolozka = New tParagonPol(pUow)
        Paragon.Polozky.Add(ParPolozka)

        ParPolozka.TypPolozky = tParagonPol.eTypPolozky.UhradaFaktury
        ParPolozka.Poradie = 1

        'PEVNY SKLAD - BODKOVY
        ParPolozka.SkladKarta = tKarta.VratKartuBodkovu(pUow, ADE.Nastavenia.PocitacShop.SkladPredvoleny)

        'PEVNE CISLO POLOZKY NANUCENE
        ParPolozka.CisloPolozky = "."

        ' The line text names the document number of the saldo the payment belongs to.
        ParPolozka.NazovPolozky = $"Úhrada dokladu č. {pUhrada.Saldo.CisloDokladu}"

        'Data na standardne vratenie
        ParPolozka.Vydaj = 1 * pocet
        ' pocet is fixed at 1, so the quantity is 1 and CenaDph equals the paid amount, for
        ' example 1 × 120.50 = 120.50.
        ParPolozka.Vydaj_mj = 1 * pocet

        'Data na odpocitavanie Fiskalnej
        ParPolozka.DphSadzba = DphSadzba
        ParPolozka.CenaDph = pUhrada.Uhrada * pocet

        'Ref udaje - pri vratneniach z predaja na predajni
        ParPolozka.RefVratDatum = pStorno.Item1
        ' The pStorno tuple fills the reference fields in order: date, number, UID.
        ParPolozka.RefVratCislo = pStorno.Item2
        ParPolozka.RefVratUid = pStorno.Item3

        VratParagonUhradaFaktury = Paragon
    End Function

    ''' <summary>
    ''' Always creates a new UhradaFaktury receipt with one line. Unlike the invoice variant, the
    ''' quantity and the amount come from the caller unchanged.
    ''' </summary>
    Public Function VratParagonUhradaDokladuHotovostna(pUow As UnitOfWorkEcoSun, pZdroj As XPObjectObneDor, pSuma As Decimal, pMnozstvo As Decimal, pStorno As (DateTime, Integer, String)) As tParagon
        'NOVA FISCAL UHRADA CIASTOCNA active na Predajnej
        Dim Paragon As tParagon = Nothing
        Dim ParPolozka As tParagonPol
        Dim DphSadzba As tDphSadzba

        Paragon = VratParagonNovy(pUow, tParagon.eTypHlavicky.UhradaFaktury, tParagon.ePovod.Oasis)

        DphSadzba = pUow.FindObject(Of tDphSadzba)(
            CriteriaOperator.Parse(String.Format("{0} = 0", NameOf(tDphSadzba.Percento))))

        ParPolozka = New tParagonPol(pUow)
        Paragon.Polozky.Add(ParPolozka)

        ParPolozka.TypPolozky = tParagonPol.eTypPolozky.UhradaFaktury
        ParPolozka.Poradie = 1

        'PEVNY SKLAD - BODKOVY
        ParPolozka.SkladKarta = tKarta.VratKartuBodkovu(pUow, ADE.Nastavenia.PocitacShop.SkladPredvoleny)

        'PEVNE CISLO POLOZKY NANUCENE
        ParPolozka.CisloPolozky = "."

        ' The match is on the exact runtime type, so subclasses fall through to Case Else. The
        ' exception is thrown after the header and line have already been created in pUow.
        Select Case pZdroj.GetType
            Case GetType(tDokladVE) : ParPolozka.NazovPolozky = $"Úhrada dokladu č. {DirectCast(pZdroj, tDokladVE).CisloFa}"
            Case GetType(tDokladODPFV) : ParPolozka.NazovPolozky = $"Úhrada dokladu č. {DirectCast(pZdroj, tDokladODPFV).CisloPF}"
            Case Else : Throw New Exception($"FiscalEcoSun - Nerozpoznaný typ zdroja pri úhrade dokladu typu {pZdroj.GetType.Name}")
        End Select

        'Data na standardne vratenie
        ParPolozka.Vydaj = pMnozstvo
        ' CenaDph is pSuma itself and is not multiplied by pMnozstvo, so a quantity of 2 with
        ' pSuma 50 still gives a unit price of 50.
        ParPolozka.Vydaj_mj = pMnozstvo

        'Data na odpocitavanie Fiskalnej
        ParPolozka.DphSadzba = DphSadzba
        ParPolozka.CenaDph = pSuma

        'Ref udaje - pri vratneniach z predaja na predajni
        ParPolozka.RefVratDatum = pStorno.Item1
        ParPolozka.RefVratCislo = pStorno.Item2
        ParPolozka.RefVratUid = pStorno.Item3

        VratParagonUhradaDokladuHotovostna = Paragon
    End Function

    ''' <summary>
    ''' Shop variant of the invoice payment. It never looks up an existing receipt, marks the origin
    ''' as Shop, and takes the invoice number as a plain string.
    ''' </summary>
    Public Function VratParagonUhradaFakturyShop(Uow As UnitOfWorkEcoSun, CisloFa As String, Suma As Decimal, pStorno As (DateTime, Integer, String)) As tParagon
        'NOVA FISCAL UHRADA CIASTOCNA active na Predajnej
        Dim Paragon As tParagon
        Dim ParPolozka As tParagonPol
        Dim DphSadzba As tDphSadzba
        Dim DruhPlatidla As tDruhPlatidla = Nothing ' není tak jako FISCALPRO parametr, který přiřazuje do politky platby konkrétní platidlo, ale vyjimky se v FISCALPRO neřeší
        Dim pocet As Integer
        pocet = 1

        DphSadzba = Uow.FindObject(Of tDphSadzba)(
            CriteriaOperator.Parse(String.Format("{0} = 0", NameOf(tDphSadzba.Percento))))

        Paragon = VratParagonNovy(Uow, tParagon.eTypHlavicky.UhradaFaktury, tParagon.ePovod.Shop)


        ParPolozka = New tParagonPol(Uow)
        Paragon.Polozky.Add(ParPolozka)

        ParPolozka.TypPolozky = tParagonPol.eTypPolozky.UhradaFaktury
        ParPolozka.Poradie = 1

        'PEVNY SKLAD - BODKOVY
        ParPolozka.SkladKarta = tKarta.VratKartuBodkovu(Uow, ADE.Nastavenia.PocitacShop.SkladPredvoleny)

        'PEVNE CISLO POLOZKY NANUCENE
        ParPolozka.CisloPolozky = "."

        ParPolozka.NazovPolozky = $"Úhrada dokladu č. {CisloFa}"

        'Data na standardne vratenie
        ParPolozka.Vydaj = 1 * pocet
        ParPolozka.Vydaj_mj = 1 * pocet

        'Data na odpocitavanie Fiskalnej
        ParPolozka.DphSadzba = DphSadzba
        ' With pocet fixed at 1, CenaDph equals Suma.
        ParPolozka.CenaDph = Suma * pocet

        'Ref udaje - pri vratneniach z predaja na predajni
        ParPolozka.RefVratDatum = pStorno.Item1
        ParPolozka.RefVratCislo = pStorno.Item2
        ParPolozka.RefVratUid = pStorno.Item3

        VratParagonUhradaFakturyShop = Paragon


    End Function

    Public Sub NastavParagonuParagonDatumAParagonCislo(paragon As tParagon)
        'povodne tato metoda slazovala ParagonDatum a ParagonCislo v DAT a FIS, co momentalne robime v konstruktore tParagonu
        'v buducich verziach (2.32. a dalej) ak nema povod cim nahradit tak ju vymazat
        Dim exist As Boolean

        exist = False

    End Sub

#End Region

#Region "POKLADNIK - ZAVERKA"


    ''' <summary>
    ''' Suggests an opening deposit amount and returns 0 in three cases: the setting is off, this
    ''' DKP has no DUTrzba movement tied to a daily closing, or an opening deposit or DUTrzba
    ''' already exists after that movement. Otherwise it returns the Vydaj of the latest closed
    ''' DUTrzba.
    ''' </summary>
    Public Function VratPonukanuSumuPreUvodnyDennyVklad(pUow As UnitOfWorkEcoSun) As Decimal
        Dim vkladUvodny, vkladPosledny As tZasuvka

        VratPonukanuSumuPreUvodnyDennyVklad = 0

        If Not ADE.Nastavenia.GlobalShop.PonuknutSumuDennehoVkladu Then Exit Function

        ' The latest movement by Datum is taken, and only if it is attached to a daily closing
        ' document.
        vkladPosledny = (From x In pUow.Query(Of tZasuvka)
                         Where x.DKP = Me.DKP AndAlso
                                     x.DruhPohybu = tZasuvka.eZasuvkaPohyb.DUTrzba AndAlso
                                     x.DokladDennejUzavierky IsNot Nothing
                         Order By x.Datum Descending
                         Select x).FirstOrDefault

        If vkladPosledny Is Nothing Then Exit Function

        Dim DhoduZoznam As tZasuvka.eZasuvkaPohyb() = New tZasuvka.eZasuvkaPohyb() {tZasuvka.eZasuvkaPohyb.VkladUvodny, tZasuvka.eZasuvkaPohyb.DUTrzba}

        ' Only movements strictly later than the last closing movement count, so a movement with
        ' the same Datum does not block the suggestion.
        Dim jeVklad As Boolean = (From x In pUow.Query(Of tZasuvka)
                                  Where x.DKP = Me.DKP AndAlso
                                      x.Datum > vkladPosledny.Datum AndAlso
                                      DhoduZoznam.Contains(x.DruhPohybu)).Any

        ' When jeVklad is true, the function ends without a Return and yields the 0 set at the
        ' start.
        If Not jeVklad Then Return vkladPosledny.Vydaj


    End Function


    ''' <summary>
    ''' Creates a drawer movement stamped with this DKP and the current time. The movement type
    ''' decides whether the amount goes to Prijem or Vydaj; types in neither list get no amount.
    ''' </summary>
    Public Function VratZasuvkuNovu(pUow As UnitOfWorkEcoSun, pDruh As tZasuvka.eZasuvkaPohyb, pCiastka As Decimal) As tZasuvka

        ' The four DU withdrawal and closing types keep the caller's sign; every other type gets
        ' the absolute value, so -50 for Vklad is stored as Prijem 50.
        If (New tZasuvka.eZasuvkaPohyb() {tZasuvka.eZasuvkaPohyb.DUTrzba, tZasuvka.eZasuvkaPohyb.DUVyberTrzba, tZasuvka.eZasuvkaPohyb.DUVyberVklady, tZasuvka.eZasuvkaPohyb.DUVyberTrzbaBezhotovost}).Contains(pDruh) Then
            'V poriadku, je cislo so znamienkom
        Else
            pCiastka = Math.Abs(pCiastka)
        End If

        Dim Zasuvka = New tZasuvka(pUow) With {.Oid = Guid.NewGuid, .Datum = Now, .DKP = Me.DKP,
                                               .Stav = String.Empty,
                                               .DruhPohybu = pDruh}

        Select Case Zasuvka.DruhPohybu
            Case tZasuvka.eZasuvkaPohyb.Vklad, tZasuvka.eZasuvkaPohyb.VkladUvodny, tZasuvka.eZasuvkaPohyb.Trzba,
                tZasuvka.eZasuvkaPohyb.DUTrzba, tZasuvka.eZasuvkaPohyb.VkladKorekciaData, tZasuvka.eZasuvkaPohyb.VkladKorekciaFiscal
                Zasuvka.Prijem = pCiastka

            Case tZasuvka.eZasuvkaPohyb.Vyber, tZasuvka.eZasuvkaPohyb.VyberTrzba, tZasuvka.eZasuvkaPohyb.VyberTrzbaBezhotovost,
                tZasuvka.eZasuvkaPohyb.DUVyberTrzba, tZasuvka.eZasuvkaPohyb.DUVyberTrzbaBezhotovost, tZasuvka.eZasuvkaPohyb.DUVyberVklady,
                tZasuvka.eZasuvkaPohyb.VyberKorekciaData, tZasuvka.eZasuvkaPohyb.VyberKorekciaFiscal
                Zasuvka.Vydaj = pCiastka
        End Select

        Return Zasuvka
    End Function

    ''' <summary>
    ''' Builds a number by joining digit groups: the last two digits of the year, the last two
    ''' characters of DKP, the two-digit month and day, and a document number padded to at least
    ''' three digits. That gives 11 digits, or more once the document number passes 999.
    ''' </summary>
    Private Function VratDesiatkaCislo(Optional pParagon As tParagon = Nothing) As Long
        Dim DesiatkaCislo As String = String.Empty

        'Rok z datumu
        DesiatkaCislo &= $"{Microsoft.VisualBasic.Right(Now.Year.ToString, 2)}"

        'DKP
        DesiatkaCislo &= $"{Microsoft.VisualBasic.Right(Me.DKP, 2)}"

        'Mesiac z datumu
        DesiatkaCislo &= $"{Now.Month:00}"

        'Den z datumu
        DesiatkaCislo &= $"{Now.Day:00}"

        'Cislo dokladu
        DesiatkaCislo &= If(pParagon IsNot Nothing, $"{pParagon.CisloDokladu:000}", $"{Paragon_Cislo():000}")

        ' Convert.ToInt64 requires every part to be numeric, so a DKP ending in non-digits throws
        ' here. A leading zero in the year is lost in the Long value.
        Return Convert.ToInt64(DesiatkaCislo)

    End Function


    ''' <summary> Toto by slo niekam presunut kde je lepie videt ze sa vymazava Saldo kedze je ono 1:1 komponovane </summary>
    Private Sub DokladVymazSaldo(pDoklad As tDokladVE)
        If pDoklad Is Nothing Then Exit Sub
        If pDoklad.Saldo Is Nothing Then Exit Sub

        Dim tmpSaldoPol As tSaldoPol

        ' The count is taken first, and index 0 is deleted that many times. This relies on each
        ' Delete removing the item from Polozky, so the next item moves to position 0.
        Dim VymazatSaldoPolozky As Integer = pDoklad.Saldo.Polozky.Count
        For i As Integer = 1 To VymazatSaldoPolozky
            tmpSaldoPol = DirectCast(pDoklad.Saldo.Polozky(0), tSaldoPol)
            tmpSaldoPol.Delete()
        Next

        ' The saldo itself is deleted only after all its items, and the document's reference to it
        ' is then cleared.
        pDoklad.Saldo.Delete()
        pDoklad.Saldo = Nothing

    End Sub


#End Region

#Region "NEW TYP FISCAL PlatidlaZoznamDruhuUcty"
    ''' <summary>
    ''' Sums the payments of all receipts on the document into one dictionary. The cash register
    ''' comes from VratPokladnu with the cash flag, and its account is passed on, or Nothing when
    ''' there is no register.
    ''' </summary>
    Public Function VratZoznamPlatidiel(pDoklad As tDokladVE, pHotovostnaUhrada As Boolean) As Dictionary(Of PlatidloDruhUcet, Decimal)
        Dim ZoznamPlatidiel As Dictionary(Of PlatidloDruhUcet, Decimal)
        Dim Pokladna As tPokladna = VratPokladnu(pDoklad.Uow, pHotovostnaUhrada)

        ZoznamPlatidiel = New Dictionary(Of PlatidloDruhUcet, Decimal)
        For Each Paragon As tParagon In pDoklad.Paragony
            For Each Platba As tPlatba In Paragon.Platby
                ZoznamPlatidielAktualizuj(ZoznamPlatidiel, Platba, Pokladna?.Ucet)
            Next
        Next

        Return ZoznamPlatidiel
    End Function


    Public Function VratZoznamPlatidiel(pParagony As List(Of tParagon), pHotovostnaUhrada As Boolean) As Dictionary(Of PlatidloDruhUcet, Decimal)
        Dim ZoznamPlatidiel As Dictionary(Of PlatidloDruhUcet, Decimal)
        Dim Pokladna As tPokladna

        ' An empty list returns an empty dictionary before VratPokladnu runs, because the unit of
        ' work is taken from the first receipt.
        If pParagony.Count = 0 Then Return New Dictionary(Of PlatidloDruhUcet, Decimal)

        Pokladna = VratPokladnu(pParagony(0).Uow, pHotovostnaUhrada)

        ZoznamPlatidiel = New Dictionary(Of PlatidloDruhUcet, Decimal)
        For Each Paragon As tParagon In pParagony
            For Each Platba As tPlatba In Paragon.Platby
                ZoznamPlatidielAktualizuj(ZoznamPlatidiel, Platba, Pokladna?.Ucet)
            Next
        Next

        Return ZoznamPlatidiel

    End Function

    ''' <summary>
    ''' Same summary for a single receipt, using that receipt's own unit of work to find the
    ''' register.
    ''' </summary>
    Public Function VratZoznamPlatidiel(pParagon As tParagon, pHotovostnaUhrada As Boolean) As Dictionary(Of PlatidloDruhUcet, Decimal)
        Dim ZoznamPlatidiel As Dictionary(Of PlatidloDruhUcet, Decimal)
        Dim Pokladna As tPokladna = VratPokladnu(pParagon.Uow, pHotovostnaUhrada)

        ZoznamPlatidiel = New Dictionary(Of PlatidloDruhUcet, Decimal)

        For Each Platba As tPlatba In pParagon.Platby
            ZoznamPlatidielAktualizuj(ZoznamPlatidiel, Platba, Pokladna?.Ucet)
        Next

        Return ZoznamPlatidiel
    End Function

#End Region


End Class

' Maintains the prices and numbers of a warehouse card: it updates the card's last purchase price
' from the latest receipt item, generates free card numbers, logs price changes, and reads current
' selling prices. The purchase-price path runs AktualizujNakupnuCenuSklad, then DajPoslednyPol,
' which searches year by year through DajPoslednyPolCore, then ZapisPoslednuNakupnuCenu.
' ZapisujCeny writes one history record per changed price level through ZapisZmenuCeny, but only
' for cards in unbound warehouses, and it relies on the _cenaSaMenila flag. The price getters all
' delegate to a CenyNaKarte helper found on the unit of work and return 0 when there is none.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System

Partial Public Class tKarta
    Inherits XpoEcoSunStav
    Implements IOasisCeny

    ''' <summary>
    ''' Looks up the newest other receipt item for this card (pol itself is excluded). With no such
    ''' item, pol is written only if its document's DL flag is set. Otherwise pol wins only when its
    ''' document date is strictly later, it is not deleted and Pred is False; in every other case
    ''' the found item's price is written again.
    ''' </summary>
    Private Sub AktualizujNakupnuCenuSklad(pol As tPolFS,
                                           Pred As Boolean,
                                           ZoznamRokov As List(Of String))

        Dim posl As tPolFS = DajPoslednyPol(pol, False, ZoznamRokov)
        If posl Is Nothing Then
            If pol?.DokladFS.DL Then
                ZapisPoslednuNakupnuCenu(Me, pol)
            End If
        Else
            If pol?.DokladFS.Datum > posl.DokladFS.Datum And pol?.IsDeleted = False And Pred = False _
            Then
                ZapisPoslednuNakupnuCenu(Me, pol)
            Else
                ZapisPoslednuNakupnuCenu(Me, posl)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rescales the foreign-currency price for MJ-type units by the ratio of unit price to net
    ''' price. For example, cenaCm 10, cenaBezDph 20 and cenaMj 5 give 10 * (5 / 20) = 2.5. A zero
    ''' net price or a non-MJ or missing unit returns cenaCm unchanged, which avoids dividing by
    ''' zero.
    ''' </summary>
    Private Shared Function DajNakupnuCenuCm(cenaCm As Decimal, cenaBezDph As Decimal, cenaMj As Decimal, mjpv As tMjPV) As Decimal
        If mjpv?.Typ = eTypMJ.MJ Then
            If cenaBezDph <> 0 Then
                Return cenaCm * (cenaMj / cenaBezDph)
            End If
        End If
        Return cenaCm
    End Function

    ''' <summary>
    ''' Public entry point, which always updates the foreign-currency purchase price as well.
    ''' </summary>
    Public Sub ZapisPoslednuNakupnuCenu(kk As IOasisCeny, pol As tPolFS)
        ZapisPoslednuNakupnuCenu(kk, pol, True)
    End Sub

    Private Sub ZapisPoslednuNakupnuCenu(kk As IOasisCeny,
                                         pol As tPolFS,
                                         aktualizovatCm As Boolean)

        ' A global setting turns the whole update into a no-op.
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeaktualizovatPoslednuNakupnuCenu Then Exit Sub

        ' The prices from before the update are captured here, ahead of any overwrite, so they can
        ' be stored in the S fields further down.
        Dim nakupnaBezDPH As Decimal = kk.CenaNakupBezDph
        Dim nakupnaSDPH As Decimal = kk.CenaNakupSDph

        ' kk is read above before this check, so kk must not be Nothing even when pol is.
        If pol Is Nothing Then Exit Sub

        ' A receipt quantity of zero is treated as 1, so the ON1 and ON2 surcharges can be divided
        ' per unit without a division by zero.
        Dim koef_mj As Decimal = 0
        If pol.Prijem_mj = 0 Then
            koef_mj = 1
        Else
            koef_mj = pol.Prijem_mj
        End If

        ' The VAT rate comes from kk when kk is itself a catalogue item, otherwise from this
        ' card's catalogue item.
        Dim sadzba As tDphSadzba
        If TypeOf kk Is tKatalog Then
            sadzba = DirectCast(kk, tKatalog).DphSadzba
        Else
            sadzba = Katalog.DphSadzba
        End If

        ' The net purchase price comes from the item's unit price for MJ-type units and from its
        ' net price otherwise. In both cases CenaNakupBezDphOn adds ON1 and ON2 divided by
        ' koef_mj; for example, net 100, ON1 10, ON2 4 and Prijem_mj 2 give 100 + 5 + 2 = 107,
        ' before any GetPocetMjCena conversion.
        If pol.MJPV Is Nothing Then
            kk.CenaNakupBezDph = pol.GetPocetMjCena(pol.CenaBezDph, True)
            kk.CenaNakupBezDphOn = kk.CenaNakupBezDph + pol.GetPocetMjCena(pol.ON1, True) / koef_mj + pol.GetPocetMjCena(pol.ON2, True) / koef_mj
        Else
            If pol.MJPV?.Typ = eTypMJ.MJ Then
                kk.CenaNakupBezDph = pol.GetPocetMjCena(pol.Cena_mj, True)
                kk.CenaNakupBezDphOn = kk.CenaNakupBezDph + pol.GetPocetMjCena(pol.ON1, True) / koef_mj + pol.GetPocetMjCena(pol.ON2, True) / koef_mj
                ' This recalculation uses the item's own VAT rate, not sadzba.
                PrepoctyOasis.VypocitajCenyZdola(pol.Cena_mj, kk.CenaNakupSDph, pol.DphSadzba, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Podľa_nastavenia, False)
            Else
                kk.CenaNakupBezDph = pol.GetPocetMjCena(pol.CenaBezDph, True)
                kk.CenaNakupBezDphOn = kk.CenaNakupBezDph + pol.GetPocetMjCena(pol.ON1, True) / koef_mj + pol.GetPocetMjCena(pol.ON2, True) / koef_mj
            End If
            ' When the item has a unit-of-measure record, that record's purchase prices are
            ' refreshed from the item too.
            pol.MJPV.CenaNakupBezDph = pol.GetPocetMjCena(pol.CenaBezDph, True)
            pol.MJPV.CenaNakupSDph = pol.GetPocetMjCena(pol.CenaDph, True)
            ' The unit-of-measure prices are recomputed from the net price and sadzba only when
            ' the item's net and gross prices are equal.
            If pol.CenaBezDph = pol.CenaDph Then
                PrepoctyOasis.VypocitajCenyZdola(pol.MJPV.CenaNakupBezDph, pol.MJPV.CenaNakupSDph, sadzba, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Podľa_nastavenia, False)
            End If
        End If

        ' Same rule for kk: the recomputation from sadzba runs only when the item's net price
        ' equals the newly written net purchase price.
        If pol.CenaBezDph = kk.CenaNakupBezDph Then
            PrepoctyOasis.VypocitajCenyZdola(kk.CenaNakupBezDph, kk.CenaNakupSDph, sadzba, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Podľa_nastavenia, False)
        End If

        ' The S fields receive the purchase prices from before this update; each is assigned only
        ' when its value actually differs.
        If kk.CenaNakupBezDphS <> nakupnaBezDPH Then kk.CenaNakupBezDphS = nakupnaBezDPH
        If kk.CenaNakupSDphS <> nakupnaSDPH Then kk.CenaNakupSDphS = nakupnaSDPH

        If aktualizovatCm Then
            ' The foreign-currency purchase price is taken only from an item and a document that
            ' are neither deleted nor being deleted. It is set to 0 when the item is not in a
            ' foreign currency.
            If pol.IsDeleted = False AndAlso pol.IsDeleting = False AndAlso pol.DokladFS.IsDeleted = False AndAlso pol.DokladFS.IsDeleting = False Then
                kk.CenaNakupCm = If(pol.CudziaMena, pol.GetPocetMjCena(DajNakupnuCenuCm(pol.CmCenaBezDph, pol.CenaBezDph, pol.Cena_mj, pol.MJPV), True), 0)
            End If
        End If

        ' The validity date always becomes the item's document date, even when no prices changed
        ' above.
        kk.PlatnostCenaNakup = pol.DokladFS.Datum
    End Sub

    ''' <summary>
    ''' Tries the years in the order given and stops at the first year that returns an item, so the
    ''' order of ZoznamRokov sets the priority. The current year uses this object's own unit of
    ''' work, while other years get a year-specific one. An empty list returns Nothing.
    ''' </summary>
    Private Function DajPoslednyPol(pol As tPolFS,
                                    zKatalogu As Boolean,
                                    ZoznamRokov As List(Of String)) As tPolFS
        Dim result As tPolFS = Nothing
        For Each rok In ZoznamRokov

            Dim uowrok As UnitOfWorkSun = Uow
            If rok <> oAplikaciaData.Rok Then
                uowrok = DatoveFunkcieEcosun.DajUowRoka(rok, Uow, False, "1")
            End If
            result = DajPoslednyPolCore(pol, zKatalogu, uowrok)
            If result IsNot Nothing Then
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Fetches a single item: the newest receipt for this card, or for its catalogue item when
    ''' zKatalogu is set, sorted by document date descending. Only movement type PE or type codes
    ''' 151 and 152 count, and pol is excluded when it is given.
    ''' </summary>
    Private Function DajPoslednyPolCore(ByVal pol As tPolFS, ByVal zKatalogu As Boolean,
                                       uowrok As UnitOfWorkSun) As tPolFS

        Dim kriterium As CriteriaOperator = Nothing
        Dim kriteriumNeRov As CriteriaOperator = Nothing
        If pol IsNot Nothing Then
            kriteriumNeRov = CriteriaOperator.Parse("Oid<>?", pol.Oid)
        End If

        Dim vw As New XPView(uowrok, GetType(tPolFS))
        vw.TopReturnedRecords = 1
        vw.Properties.AddRange({New ViewProperty("Datum", SortDirection.Descending, "[DokladFS.Datum]", False, True),
                               New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True)})

        If zKatalogu Then
            kriterium = CriteriaOperator.Parse("Katalog.Oid=? and (DokladFS.Tpoh=? or DokladFS.Typ.TypPohybu.Kod=? or DokladFS.Typ.TypPohybu.Kod=?)", Katalog.Oid, eTpoh.PE, 151, 152)
        Else
            kriterium = CriteriaOperator.Parse("SkladKarta.Oid=? and (DokladFS.Tpoh=? or DokladFS.Typ.TypPohybu.Kod=? or DokladFS.Typ.TypPohybu.Kod=?)", Oid, eTpoh.PE, 151, 152)
        End If
        vw.Criteria = CriteriaOperator.And(kriterium, kriteriumNeRov)

        ' Because TopReturnedRecords is 1, the count is 0 or 1. The view holds only Oid, so the
        ' full item is then loaded by key from the same unit of work.
        Dim ii As Integer = vw.Count
        If ii > 0 Then

            Dim oidst As Guid = CType(vw(0)("Oid"), Guid)
            Return uowrok.GetObjectByKey(Of tPolFS)(oidst)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Takes the highest existing number among catalogue items of this character and increments it.
    ''' In per-warehouse mode only catalogue items that have a card in pSkladOid are counted. With
    ''' no existing number at all, an empty string is returned.
    ''' </summary>
    Public Shared Function VratNoveCislo(ByVal pCharakter As eCharakterKarty, ByVal pUow As UnitOfWorkEcoSun, pSkladOid As Guid) As String
        Dim result = String.Empty
        Dim najvCislo As String
        If pSkladOid.IsEmpty Or Not pUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CislovanieNovychKarietPodlaSkladu Then
            najvCislo = CType(pUow.Evaluate(Of tKatalog)(CriteriaOperator.Parse(String.Format("Max({0})", "Cislo")), CriteriaOperator.Parse(String.Format("{0} = ?", "Charakter"), pCharakter)), String)
        Else
            najvCislo = CType(pUow.Evaluate(Of tKatalog)(CriteriaOperator.Parse("Max(Cislo)"), CriteriaOperator.Parse("(Charakter = ?) And ([<tKarta>][(Katalog = ^.Oid) And (Sklad = ?)])", pCharakter, pSkladOid)), String)
        End If

        If Not najvCislo Is Nothing Then
            ' Either numeric setting selects numeric incrementing; dopln0 is always False here.
            Dim jeCiselna As Boolean = (pUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CislovanieNovychKarietNumericky OrElse pUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CislaKarietNumericke)
            Dim dopln0 As Boolean = False
            If jeCiselna = False Then
                result = Retazce.StringIncrement(najvCislo)

            Else
                result = Retazce.NumericIncrement(najvCislo, dopln0)

            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' Finds the trailing digit run and tries the following values, zero-padded to the same width,
    ''' until a number is unused for this character. For example, "AB007" gives indx 2, prefix "AB"
    ''' and width 3, and the tries run AB008, AB009 and so on up to AB999. A name with no trailing
    ''' digits just gets "1" appended.
    ''' </summary>
    Public Shared Function VratNoveCisloPreKopiu(ByVal pOriginalCislo As String, ByVal pCharakter As eCharakterKarty, ByVal pUow As UnitOfWorkEcoSun) As String
        If Not pUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.KopiaKartyAutomatickeCislo Then Return pOriginalCislo

        Dim result As String

        Dim indx As Integer
        Dim pocetCisel As Integer
        Dim novePrefix As String
        Dim poc, maxPoc As Integer


        Dim pocetZnakov = pOriginalCislo.Length
        ' indx ends as the length of the prefix before the digits. When every character is a
        ' digit, no break happens and indx stays 0, so the whole string is the number.
        For i = pocetZnakov To 1 Step -1
            Dim jeCislo As Boolean = IsNumeric(pOriginalCislo.Substring(i - 1, 1))
            If Not jeCislo Then
                indx = i
                Exit For
            End If
        Next

        pocetCisel = pOriginalCislo.Length - indx
        If pocetCisel = 0 Then Return String.Format("{0}1", pOriginalCislo)

        novePrefix = pOriginalCislo.Substring(0, indx)
        ' If a conversion throws, poc and maxPoc stay at values that make the loop below run zero
        ' times, so the original number is returned.
        Try
            poc = Convert.ToInt32(pOriginalCislo.Substring(indx))
            maxPoc = Convert.ToInt32(Math.Pow(10, pocetCisel) - 1)
        Catch ex As Exception

        End Try

        result = pOriginalCislo
        For i = (poc + 1) To maxPoc

            result = String.Format("{0}{1}", novePrefix, i.ToString.PadLeft(pocetCisel, "0"c))
            Dim bu = pUow.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", "Cislo", "Charakter"), result, pCharakter))

            If bu Is Nothing Then
                Exit For
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' Replaces a trailing run of asterisks with the smallest free number of the same width,
    ''' starting from 1. For example, "KA***" tries KA001, KA002 and so on up to KA999. Input
    ''' without trailing asterisks is returned as is.
    ''' </summary>
    Public Shared Function VratDogenerovaneCisloHviezdicky(ByVal pOriginalCislo As String, ByVal pCharakter As eCharakterKarty, ByVal pUow As UnitOfWorkEcoSun) As String

        Dim result As String

        Dim indx As Integer
        Dim pocetZvyrazDat As Integer
        Dim novePrefix As String
        Dim maxPoc As Integer

        Dim pocetZnakov = pOriginalCislo.Length
        For i = pocetZnakov To 1 Step -1
            Dim jeHviezdicka As Boolean = (pOriginalCislo.Substring(i - 1, 1) = "*")
            If Not jeHviezdicka Then
                indx = i
                Exit For
            End If
        Next

        pocetZvyrazDat = pOriginalCislo.Length - indx
        If pocetZvyrazDat = 0 Then Return String.Format("{0}", pOriginalCislo)

        novePrefix = pOriginalCislo.Substring(0, indx)
        maxPoc = Convert.ToInt32(Math.Pow(10, pocetZvyrazDat) - 1)


        result = pOriginalCislo
        For i = 1 To maxPoc

            result = String.Format("{0}{1}", novePrefix, i.ToString.PadLeft(pocetZvyrazDat, "0"c))
            Dim bu = pUow.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", "Cislo", "Charakter"), result, pCharakter))

            If bu Is Nothing Then
                Exit For
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' Handles only purely numeric numbers shorter than the digit count of Long.MaxValue; any other
    ''' input is returned unchanged. Candidates start one above the given number and reach at most
    ''' the number plus the count of all catalogue items.
    ''' </summary>
    Public Shared Function VratPlusJedenCislo(ByVal pOriginalCislo As String, ByVal pAktualnyKat As tKatalog, ByVal pUow As UnitOfWorkEcoSun) As String
        Dim cisla As String()

        If pOriginalCislo.IsEmpty Then Return String.Empty

        If Not IsNumeric(pOriginalCislo) Then Return pOriginalCislo

        If Retazce.IbaCisla(pOriginalCislo) <> pOriginalCislo Then Return pOriginalCislo

        If pOriginalCislo.Length >= Long.MaxValue.ToString.Length Then Return pOriginalCislo

        ' Leading zeros are counted and re-prefixed to every candidate, so "0042" yields "0043",
        ' "0044" and so on.
        Dim poc = pOriginalCislo.TakeWhile(Function(c) c = "0"c).Count
        Dim zaciatok As Long = Convert.ToInt64(pOriginalCislo)
        Dim pocetKat = (From kar In New XPQuery(Of tKatalog)(pUow)
                        Select kar.Oid).Count
        Dim koniec As Long = zaciatok + pocetKat

        Dim pocRiadkov As Integer = 50

        ReDim cisla(0 To pocRiadkov - 1)
        ' Candidates are checked in blocks of 50, and a block is scanned only while it fits under
        ' koniec. With fewer than 50 catalogue items no block runs and the original number comes
        ' back.
        For i = zaciatok To (koniec - pocRiadkov) Step pocRiadkov
            For j As Integer = 0 To (pocRiadkov - 1)
                cisla(j) = String.Format("{0}{1}", Retazce.Replicate("0", poc), i + j + 1)

            Next

            If pAktualnyKat.FuncZobrazCakajZDat IsNot Nothing Then
                pAktualnyKat.FuncZobrazCakajZDat.Invoke(True, String.Format("Hľadanie voľného čísla {0} - {1}", cisla.Min, cisla.Max))
            End If
            ' One query per block fetches the numbers already used by items of the same character;
            ' each remaining candidate must still pass the number validator, and the first one
            ' that passes is returned.
            Dim vyuzCislaHladina = (From kat In New XPQuery(Of tKatalog)(pUow)
                                    Where cisla.Contains(kat.Cislo) AndAlso kat.Charakter = pAktualnyKat.Charakter
                                    Select kat.Cislo).ToList

            Dim vypocitaneCislo = cisla.Except(vyuzCislaHladina).ToList
            For Each vc In vypocitaneCislo
                If pAktualnyKat.FuncZobrazCakajZDat IsNot Nothing Then
                    pAktualnyKat.FuncZobrazCakajZDat.Invoke(True, String.Format("Validovanie voľného čísla {0}", vc))
                End If
                Dim rp = tKatalogValidator.ValidaciaCislo.SpravValidaciu(Nothing, pAktualnyKat, vc)
                If rp.Item1 Then
                    If pAktualnyKat.FuncZobrazCakajZDat IsNot Nothing Then
                        pAktualnyKat.FuncZobrazCakajZDat.Invoke(False, "")
                    End If
                    Return vc
                End If
            Next
        Next

        ' Hides the progress display shown during the search before returning the unchanged
        ' number.
        If pAktualnyKat.FuncZobrazCakajZDat IsNot Nothing Then
            pAktualnyKat.FuncZobrazCakajZDat.Invoke(False, "")
        End If

        Return pOriginalCislo

    End Function

    ''' <summary>
    ''' Applies only to cards in unbound warehouses. Unless nasilu is set, it also needs the
    ''' price-changed flag, which is cleared before the eight selling levels and the purchase price
    ''' are logged.
    ''' </summary>
    Public Sub ZapisujCeny(Optional ByVal nasilu As Boolean = False)
        If Not Sklad.Neviazany Then Return
        If Not _cenaSaMenila And Not nasilu Then Return
        _cenaSaMenila = False
        ZapisZmenuCeny(eCenoveHladiny.Cena_1, "CenaDph1Neviazana", "CenaBezDph1Neviazana", "PlatnostCeny1Neviazana")
        ZapisZmenuCeny(eCenoveHladiny.Cena_2, "CenaDph2Neviazana", "CenaBezDph2Neviazana", "PlatnostCeny2Neviazana")
        ZapisZmenuCeny(eCenoveHladiny.Cena_3, "CenaDph3Neviazana", "CenaBezDph3Neviazana", "PlatnostCeny3Neviazana")
        ZapisZmenuCeny(eCenoveHladiny.Cena_4, "CenaDph4Neviazana", "CenaBezDph4Neviazana", "PlatnostCeny4Neviazana")
        ZapisZmenuCeny(eCenoveHladiny.Cena_5, "CenaDph5Neviazana", "CenaBezDph5Neviazana", "PlatnostCeny5Neviazana")
        ZapisZmenuCeny(eCenoveHladiny.Cena_6, "CenaDph6Neviazana", "CenaBezDph6Neviazana", "PlatnostCeny6Neviazana")
        ZapisZmenuCeny(eCenoveHladiny.Cena_7, "CenaDph7Neviazana", "CenaBezDph7Neviazana", "PlatnostCeny7Neviazana")
        ZapisZmenuCeny(eCenoveHladiny.Cena_8, "CenaDph8Neviazana", "CenaBezDph8Neviazana", "PlatnostCeny8Neviazana")
        ZapisZmenuCeny(eCenoveHladiny.Nákupná_cena, "CenaNakupSDphNeviazana", "CenaNakupBezDphNeviazana", "PlatnostCenaNakupNeviazana")
    End Sub

    ''' <summary>
    ''' A history record is created only when the gross price differs from its old value, so a
    ''' change to the net price alone is not logged. The record is created in the card's own
    ''' session.
    ''' </summary>
    Public Sub ZapisZmenuCeny(ByVal lp1 As eCenoveHladiny, ByVal KtoruCenuDph As String, ByVal KtoruCenuBez As String, ByVal poleDatPlatn As String)
        Dim cenaZm As Decimal = 0
        Dim cenaOrig As Decimal = 0

        cenaZm = Me.GetMemberValue(KtoruCenuDph)
        cenaOrig = Me.GetOldValue(KtoruCenuDph)
        If cenaZm = cenaOrig Then Exit Sub
        Dim Uow As UnitOfWorkEcoSun = CType(Me.Session, UnitOfWorkEcoSun)
        Dim zaznam As New tHistoriaCeny(Uow)
        With zaznam
            .Zodpovedny = Uow.AplikaciaData.AktualnyUzivatelFromUnit(Uow)
            .Zmenil = .Zodpovedny.LoginMeno
            .DatZmCeny = Me.GetMemberValue(poleDatPlatn)
            .Datum = Now
            .CenaDphPovodna = cenaOrig
            .CenaBezDphPovodna = Me.GetOldValue(KtoruCenuBez)
            .CenaDph = cenaZm
            .CenaBezDph = Me.GetMemberValue(KtoruCenuBez)
            .TypCeny = lp1
            .Neviazana = True
            ' No catalogue link, Neviazana set and the card and warehouse keys mark the record as
            ' a card-level price.
            .Katalog = Nothing
            .Sklad = Me.Sklad.Oid
            .SkladKarta = Me.Oid
            'pre istotu
            .KartaCislo = Me.Katalog.Cislo
            .KartaNazov = Me.Katalog.Nazov
            .Agenda = Me.Sklad.Cislo

            'Ini nastavenia
            .Zdroj = eHistoriaCenyZdroj.Karta
            ' The source is the card itself, so both document numbers are 0.
            .CisloDL = 0
            .CisloFA = 0
        End With
    End Sub

    ''' <summary>
    ''' Returns the price helper only if the unit of work currently holds one of type CenyNaKarte. A
    ''' disposed unit of work, or any exception while checking, yields Nothing; the getters below
    ''' then return 0.
    ''' </summary>
    Public ReadOnly Property ParametrePreCeny() As CenyNaKarte
        Get
            Dim result As CenyNaKarte = Nothing
            Try
                If Uow.IsDisposed Then Return Nothing
            Catch ex As Exception
                Return Nothing
            End Try

            If Uow.PomocnyObjekt IsNot Nothing AndAlso TypeOf Uow.PomocnyObjekt Is CenyNaKarte Then
                result = DirectCast(Uow.PomocnyObjekt, CenyNaKarte)
            End If
            Return result
        End Get
    End Property

    Private Function DajPlatnuCenu() As Decimal
        Dim result As Decimal = 0
        If ParametrePreCeny IsNot Nothing Then
            result = ParametrePreCeny.DajPlatnuCenu(Me)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Same as the private overload, except that the caller supplies the helper instead of taking
    ''' it from the unit of work.
    ''' </summary>
    Public Function DajPlatnuCenu(pCenyNaKarte As CenyNaKarte) As Decimal
        Dim result As Decimal = 0
        If pCenyNaKarte IsNot Nothing Then
            result = pCenyNaKarte.DajPlatnuCenu(Me)
        End If
        Return result
    End Function

    Private Function DajPlatnuCenuBez() As Decimal
        Dim result As Decimal = 0
        If ParametrePreCeny IsNot Nothing Then
            result = ParametrePreCeny.DajPlatnuCenuBez(Me)
        End If
        Return result
    End Function

    Private Function DajPlatnuCenuS() As Decimal
        Dim result As Decimal = 0
        If ParametrePreCeny IsNot Nothing Then
            result = ParametrePreCeny.DajPlatnuCenuS(Me)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Defaults to the customer price-list type.
    ''' </summary>
    Private Function DajNajlepsiuCenu(Optional preTypCennika As tCennik.eTypCennika = tCennik.eTypCennika.Na_zákazníka) As Decimal
        If ParametrePreCeny Is Nothing Then Return 0
        Return ParametrePreCeny.DajNajlepsiuCenu(Me, preTypCennika)
    End Function

    ''' <summary>
    ''' Passes both the catalogue item and this card, using the purchase price-list type.
    ''' </summary>
    Public Function DajNakupnuCenuZCennika() As Decimal
        If ParametrePreCeny Is Nothing Then Return 0
        Return ParametrePreCeny.DajPlatnuCenuCennikovu(Katalog, Me, tCennik.eTypCennika.Nakupny)
    End Function

    Private Function DajPlatnuCenuCennikovu() As Decimal
        Dim result As Decimal = 0
        If ParametrePreCeny IsNot Nothing Then
            ' Passes Nothing instead of the card, so only the catalogue item is used for the
            ' lookup.
            result = ParametrePreCeny.DajPlatnuCenuCennikovu(Katalog, Nothing, tCennik.eTypCennika.Na_zákazníka)

        End If
        Return result
    End Function

    ''' <summary>
    ''' Reads a selling price by building the property name at run time. If the level's validity
    ''' date is later than Datum, comparing dates only, the S fields are read instead. For example,
    ''' level 2 with VAT and a later validity reads "CenaDph2SNeviazana" on an unbound card and
    ''' "CenaDph2S" on the catalogue item otherwise.
    ''' </summary>
    Public Function DajCenuPredajnu(ByVal Datum As Date, ByVal hladina As Integer, ByVal sDPH As Boolean) As Decimal


        Dim Sufix As String = ""
        Dim platnostDo As Date
        Dim NazovCeny As String = "CenaBezDph"
        If sDPH Then NazovCeny = "CenaDph"

        If Me.Sklad.Neviazany Then
            platnostDo = Me.GetMemberValue("PlatnostCeny" & hladina.ToString & "Neviazana")
        Else
            platnostDo = Me.Katalog.GetMemberValue("PlatnostCeny" & hladina.ToString)
        End If

        If platnostDo.Date > Datum.Date Then

            Sufix = "S"


        End If
        If Me.Sklad.Neviazany Then
            Return Me.GetMemberValue(NazovCeny & hladina.ToString & Sufix & "Neviazana")
        Else
            Return Me.Katalog.GetMemberValue(NazovCeny & hladina.ToString & Sufix)
        End If

    End Function

End Class

' Sets the sale price of a document line and records where that price came from. It also handles
' what happens when the line is saved or deleted, and keeps base quantities, unit quantities and
' package counts in step. NastavPredajneCeny is the main entry point: it picks a starting price,
' converts it between domestic and foreign currency, and then records the price origin through
' DajPovodCeny and VyplnDruhAPovodCeny. DajTelbevelUpravu runs last and can replace the price it
' has just set. The Evmevia step writes the member BolaUplatnenaOdberZlava before
' VyplnDruhAPovodCeny reads it, so that call order matters. OnSaving and OnDeleting update the
' linked Katalog, the quantities, the discounts and the owning document around the base
' persistence calls.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Acc.Data

Partial Public MustInherit Class tPol
    Inherits ObneDor.EcoSun.Data.XpoEcoSunRocna
    Implements ObneDor.Fw.Data.iPoradie
    Implements iPolDPH
#Region "STALE ATRIBUTY NA KOPIROVANIE"

#End Region
#Region "POMOCNE ATRIBUTY"
#End Region

#Region "Predajne ceny"
    Public Sub NastavPredajneCeny(karta As tKarta)
        ' Both guards leave every price field, BlokovanaCena and PovodCeny unchanged. A line with
        ' application logic switched off, or with no card, keeps whatever it already had.
        If AplikacnaLogikaVypnuta Then Exit Sub
        If karta Is Nothing Then Exit Sub

        Dim ceny = DajCenuPodlaCennikaOrganizacie()

        ' This has to run before VyplnDruhAPovodCeny, because it sets the member
        ' BolaUplatnenaOdberZlava that the origin text checks later.
        If DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Evmevia Then DajEvmeviaUpravu(karta)
        ' This is true when the line's price level is priced in the document's own foreign
        ' currency. In that case the card price goes straight into the Cm (foreign) field, with no
        ' conversion and no organization price.
        If NastavitPredajneCenyZah() Then
            If DphVypocet() = eDphVypocet.Zhora Then
                ' In the Zhora mode the VAT-inclusive price is the one being set; otherwise the
                ' price without VAT is set. The same split repeats in every branch below.
                CmCenaDph = GetPocetMjCena(karta.NajlepsiaCena)
            Else
                CmCenaBezDph = GetPocetMjCena(karta.NajlepsiaCena)
            End If
        Else
            ' Card prices are kept per catalog unit count. For example, with a card price of 12
            ' and GetPocetMJ of 4, the line gets 3.
            Dim tempCena As Decimal = GetPocetMjCena(karta.NajlepsiaCena)
            ' This becomes True only when every check passes: the card uses an individual price
            ' list, and the currency of the price-list entry has a code that matches the document
            ' currency. A missing link anywhere along the null-conditional chain leaves it False.
            Dim jeCenaZCennika As Boolean = False
            If karta.ParametrePreCeny IsNot Nothing Then
                If karta.ParametrePreCeny.CenaZIndivCennika Then
                    If karta.ParametrePreCeny.PouzitaCenaZCennika?.Mena IsNot Nothing Then
                        If DokladFenrevel?.Mena?.KodMeny IsNot Nothing Then
                            If karta.ParametrePreCeny.PouzitaCenaZCennika?.Mena?.KodMeny Is DokladFenrevel.Mena.KodMeny Then
                                jeCenaZCennika = True
                            End If
                        End If
                    End If

                End If
            End If
            If karta.NajCenaNieZlavy Then
                ' This only ever sets the flag to True; a card that stops being flagged does not
                ' clear it here.
                BlokovanaCena = True
            End If
            ' An organization price replaces the card price, so the currency conversions below are
            ' applied to the organization price.
            If ceny.Item1 Then tempCena = ceny.Item2

            If DphVypocet() = eDphVypocet.Zhora Then
                If jeCenaZCennika Then
                    ' A price-list price is already in the document currency. It is stored as the
                    ' foreign price, and the domestic price is derived from it using the document
                    ' rate.
                    CmCenaDph = tempCena
                    CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(CmCenaDph, DokladFenrevel.Kurz, ZaokruhlenieCMpriPrepocte())
                Else
                    CenaDph = tempCena
                    ' A domestic price is converted to a foreign price only when the document is
                    ' entered in a foreign currency. Otherwise the Cm field keeps its previous
                    ' value.
                    If DokladFenrevelShop.ZadavatVCudzejMene = True Then
                        CmCenaDph = PrepoctyOasis.DajCenuZTuzemskej(CenaDph, DokladFenrevel.Kurz, ZaokruhlenieCMpriPrepocte())
                    End If

                End If

            Else
                If jeCenaZCennika Then
                    CmCenaBezDph = tempCena
                    CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(CmCenaBezDph, DokladFenrevel.Kurz, ZaokruhlenieCMpriPrepocte())
                Else
                    CenaBezDph = tempCena
                    ' For a new tPolCPCD line on a document whose type has CPvlastna, unless the
                    ' card is a stock card marked for set costing, the price moves into
                    ' CenaBezDphVSade and the plain price is zeroed. A null document or a null
                    ' type makes the condition false. This branch exists only for the price
                    ' without VAT.
                    If ((TypeOf Me Is tPolCPCD AndAlso DokladFenrevel?.Typ?.CPvlastna AndAlso NovyZaznam) AndAlso
                    (Not TypeOf SkladKarta Is tKartaSkladova OrElse Not CType(SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu)) Then
                        CenaBezDphVSade = tempCena
                        CenaBezDph = 0
                    End If

                    If DokladFenrevelShop.ZadavatVCudzejMene = True Then
                        ' This runs after the CPCD step, so in that case the converted foreign
                        ' price is computed from zero.
                        CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(CenaBezDph, DokladFenrevel.Kurz, ZaokruhlenieCMpriPrepocte())
                    End If

                End If
            End If
        End If
        If karta.ParametrePreCeny IsNot Nothing Then
            ' The origin is set from the card's price level and flags and then overridden when an
            ' organization price was used. VyplnDruhAPovodCeny then turns the final PovodCeny into
            ' text.
            PovodCeny = DajPovodCeny(karta.ParametrePreCeny.CenovaHladina, karta.ParametrePreCeny.CenaZIndivCennika, karta.ParametrePreCeny.StaraCena)
            If ceny.Item1 Then PovodCeny = ePovodCeny.Ind_Cenník
            VyplnDruhAPovodCeny(karta, Nothing)
        End If

        ' This runs last, so it sees and may overwrite every price set above.
        If oAplikaciaData.SpolocneAppData.Telbevel Then DajTelbevelUpravu()


    End Sub

    Public Sub VyplnDruhAPovodCeny(karta As tKarta, katalog As tKatalog)

        ' With neither flag set, the member PovodADruhCeny is not touched at all.
        If Uow.AplikaciaDataEcoSun.SpolocneAppData.Evmevia OrElse Uow.AplikaciaDataEcoSun.SpolocneAppData.Selranor Then
            Dim bSelranor = Uow.AplikaciaDataEcoSun.SpolocneAppData.Selranor
            Dim afPovodCeny As String = Nothing
            Dim lPlatnaCenaBezDPH As Decimal = Nothing
            Dim ePov() As ePovodCeny = New ePovodCeny() _
            {ePovodCeny.Nedefinovaný, ePovodCeny.Nákupná, ePovodCeny.Ind_Cenník}
            afPovodCeny = GetEnumDescription(Me.PovodCeny)
            If Not bSelranor Then
                If karta IsNot Nothing Then
                    lPlatnaCenaBezDPH = karta.PlatnaCenaBezDPH

                    afPovodCeny = afPovodCeny & " (" & lPlatnaCenaBezDPH.ToString & ") "

                    ' The price kind is added only when it came from an individual price list and
                    ' is not zero.
                    If karta.ParametrePreCeny.CenaZIndivCennika AndAlso karta.ParametrePreCeny.DruhCeny <> 0 Then
                        afPovodCeny = afPovodCeny & " " & GetEnumDescription(karta.ParametrePreCeny.DruhCeny)
                    End If
                ElseIf katalog IsNot Nothing Then
                    ' The catalog branch is used only when there is no card.
                    lPlatnaCenaBezDPH = katalog.PlatnaCenaBezDPH
                    If katalog.ParametrePreCeny.CenaZIndivCennika AndAlso katalog.ParametrePreCeny.DruhCeny <> 0 Then
                        afPovodCeny = afPovodCeny & " (" & lPlatnaCenaBezDPH.ToString & ") "
                    End If
                    afPovodCeny = afPovodCeny & " " & GetEnumDescription(katalog.ParametrePreCeny.DruhCeny)
                Else

                    ' Each null-conditional step that hits Nothing makes this comparison false. In
                    ' that case no note is added, and the member lookup does not run.
                    If DokladFenrevel?.Organizacia?.OdberatelskaZlava > 0 AndAlso
                          Not ePov.Contains(Me.PovodCeny) AndAlso
                          CBool(Me.GetMemberValue("BolaUplatnenaOdberZlava")) Then
                        afPovodCeny = afPovodCeny & " odberateľská zľava "
                    End If

                End If
                ' A zero reference price skips the percentage. For example, with CenaBezDph 80 and
                ' a reference price of 100, this gives 100 − 80·100/100 = 20, so 20% is appended.
                ' A line price above the reference gives a negative figure.
                If lPlatnaCenaBezDPH <> 0 Then
                    afPovodCeny = afPovodCeny & " " & Math.Round(100 - Me.CenaBezDph * 100 / (lPlatnaCenaBezDPH), 2).ToString & "%"
                End If
            End If

            ' The flag checks above limit when this is written. When only the Selranor flag is set,
            ' it holds just the plain origin description.
            Me.SetMemberValue("PovodADruhCeny", afPovodCeny)
        End If


    End Sub

    Private Sub DajTelbevelUpravu()
        '< V prípade akcie top cena sa uplatní aj odberateľská zľava (max dvojitá zľava na akciu) pri nekonečnej akcii

        If TypeOf DokladFenrevelShop Is tParagon Then
            ' On a tParagon document, a nonzero catalog price from the stock card simply replaces
            ' the current price. A zero price or a missing card leaves the current price as it is.
            If DphVypocet() = eDphVypocet.Zhora Then
                If SkladKarta IsNot Nothing Then
                    Dim lTempCena = SkladKarta.PlatnaCenaCennikova
                    If lTempCena <> 0 Then
                        CenaDph = lTempCena
                    End If
                End If
            Else
                If SkladKarta IsNot Nothing Then
                    Dim lTempCenaBezDPH = SkladKarta.PlatnaCenaCennikova
                    If lTempCenaBezDPH <> 0 Then
                        CenaBezDph = lTempCenaBezDPH
                    End If
                End If
            End If

        Else
            ' Up to three candidate prices are built from the current price: an item-and-customer
            ' line discount, a customer discount, and the card's catalog price. The lowest nonzero
            ' candidate wins. DokladFenrevel and its Organizacia are read without null checks
            ' here.
            If DphVypocet() = eDphVypocet.Zhora Then
                Dim zlavaToDvojita As Decimal
                Dim zlavaMvVZ As Decimal
                Dim zlava As Decimal
                Dim lTempZlava As Decimal
                Dim jeZvysena = False
                If oZlavyHelperDataOasis IsNot Nothing Then
                    Dim mpz = oZlavyHelperDataOasis.DajTovarOdberatelPolozZlava(Me, "", Nothing)
                    If mpz <> -1 Then
                        zlavaToDvojita = (100 - mpz) * Me.CenaDph / 100
                    Else
                        zlavaToDvojita = 0
                    End If
                End If
                '2.3 - 45302

                If DokladFenrevel.Organizacia.OdberatelskaZlava > 0 Then
                    lTempZlava = DokladFenrevel.Organizacia.OdberatelskaZlava
                    zlavaMvVZ = (100 - lTempZlava) * Me.CenaDph / 100
                End If
                If DokladFenrevel.Organizacia.OdberatelskaZlava < 0 Then
                    lTempZlava = DokladFenrevel.Organizacia.OdberatelskaZlava
                    zlavaMvVZ = (100 - lTempZlava) * Me.CenaDph / 100

                    jeZvysena = True
                End If

                If SkladKarta IsNot Nothing Then
                    zlava = SkladKarta.PlatnaCenaCennikova
                End If

                Dim ceny As New List(Of Decimal) From {zlavaToDvojita, zlavaMvVZ, zlava}
                ' Zero candidates are dropped, so a missing helper, discount or card cannot push
                ' the price to zero. If all three are zero, the price is left unchanged.
                ceny = ceny.Where(Function(x) x <> 0).ToList
                Dim mincena As Decimal
                If ceny.Count > 0 Then
                    mincena = ceny.Min
                    CenaDph = mincena
                End If
                If jeZvysena Then
                    CenaDph = zlavaMvVZ
                End If

            Else
                ' Mirror of the VAT-inclusive block above, working on CenaBezDph instead of
                ' CenaDph.
                Dim zlavaToDvojita As Decimal
                Dim zlavaMvVZ As Decimal
                Dim zlava As Decimal
                Dim lTempZlava As Decimal
                Dim jeZvysena = False
                If oZlavyHelperDataOasis IsNot Nothing Then
                    Dim mpz = oZlavyHelperDataOasis.DajTovarOdberatelPolozZlava(Me, "", Nothing)
                    If mpz <> -1 Then
                        zlavaToDvojita = (100 - mpz) * CenaBezDph / 100
                    Else
                        zlavaToDvojita = 0
                    End If
                End If
                '2.3 - 45302

                If DokladFenrevel.Organizacia.OdberatelskaZlava > 0 Then
                    lTempZlava = DokladFenrevel.Organizacia.OdberatelskaZlava
                    zlavaMvVZ = (100 - lTempZlava) * CenaBezDph / 100
                End If
                If DokladFenrevel.Organizacia.OdberatelskaZlava < 0 Then
                    lTempZlava = DokladFenrevel.Organizacia.OdberatelskaZlava
                    zlavaMvVZ = (100 - lTempZlava) * CenaBezDph / 100

                    jeZvysena = True
                End If

                If SkladKarta IsNot Nothing Then
                    zlava = SkladKarta.PlatnaCenaCennikova
                End If

                Dim ceny As New List(Of Decimal) From {zlavaToDvojita, zlavaMvVZ, zlava}
                ceny = ceny.Where(Function(x) x <> 0).ToList
                Dim mincena As Decimal
                If ceny.Count > 0 Then
                    mincena = ceny.Min
                    CenaBezDph = mincena
                End If
                If jeZvysena Then
                    CenaBezDph = zlavaMvVZ
                End If

            End If
        End If
    End Sub

    Private Sub DajEvmeviaUpravu(karta As tKarta)
        'rfc - PCCM nastavuje bola odberatelska zlava a PCnM nie
        'aby nebolo odberatelska zlava aj pre sumarne zlavnenie
        'musime nastavit ParametrePreCeny.BolaUplatnenaOdberZlava tu lebo je tam tovar MO-prenajom
        If karta.ParametrePreCeny IsNot Nothing AndAlso DokladFenrevelShop?.Organizacia IsNot Nothing Then
            ' NastavData fills the card's price parameters from the document organization, and
            ' this step must come before reading BolaUplatnenaOdberatelskaZlava on the next line.
            karta.ParametrePreCeny.NastavData(DokladFenrevel.Organizacia)
        End If
        If karta.ParametrePreCeny IsNot Nothing AndAlso DokladFenrevelShop?.Organizacia IsNot Nothing AndAlso karta.ParametrePreCeny.BolaUplatnenaOdberatelskaZlava Then
            ' This only ever sets the member to True, and VyplnDruhAPovodCeny reads it later in
            ' the same call.
            Me.SetMemberValue("BolaUplatnenaOdberZlava", True)
        End If
    End Sub

    Public Function GetPocetMjCena(cena As Decimal, Optional krat As Boolean = False) As Decimal
        ' A missing Katalog makes the nullable comparison Nothing, which If treats as false, so
        ' the price is returned unchanged. For example, with a price of 12 and GetPocetMJ 4: krat
        ' gives 48 and the default gives 3.
        If Katalog?.GetPocetMJ <> 1 Then
            If krat Then
                Return cena * Katalog.GetPocetMJ
            Else
                Return cena / Katalog.GetPocetMJ
            End If
        Else
            Return cena
        End If
    End Function

    Private Function DajPovodCeny(lCenovaHladina As eCenoveHladiny, lJeZIndCennika As Boolean, lJeStaraCena As Boolean) As ePovodCeny
        Dim vysledokPovodCeny As ePovodCeny = ePovodCeny.Nedefinovaný
        ' Price levels 1 to 8 map to Cena_n, or to Cena_nS when the price is old. Any other level
        ' stays Nedefinovaný.
        Select Case lCenovaHladina

            Case eCenoveHladiny.Cena_1
                If lJeStaraCena Then
                    vysledokPovodCeny = ePovodCeny.Cena_1S
                Else
                    vysledokPovodCeny = ePovodCeny.Cena_1
                End If
            Case eCenoveHladiny.Cena_2
                If lJeStaraCena Then
                    vysledokPovodCeny = ePovodCeny.Cena_2S
                Else
                    vysledokPovodCeny = ePovodCeny.Cena_2
                End If
            Case eCenoveHladiny.Cena_3
                If lJeStaraCena Then
                    vysledokPovodCeny = ePovodCeny.Cena_3S
                Else
                    vysledokPovodCeny = ePovodCeny.Cena_3
                End If
            Case eCenoveHladiny.Cena_4
                If lJeStaraCena Then
                    vysledokPovodCeny = ePovodCeny.Cena_4S
                Else
                    vysledokPovodCeny = ePovodCeny.Cena_4
                End If
            Case eCenoveHladiny.Cena_5
                If lJeStaraCena Then
                    vysledokPovodCeny = ePovodCeny.Cena_5S
                Else
                    vysledokPovodCeny = ePovodCeny.Cena_5
                End If
            Case eCenoveHladiny.Cena_6
                If lJeStaraCena Then
                    vysledokPovodCeny = ePovodCeny.Cena_6S
                Else
                    vysledokPovodCeny = ePovodCeny.Cena_6
                End If
            Case eCenoveHladiny.Cena_7
                If lJeStaraCena Then
                    vysledokPovodCeny = ePovodCeny.Cena_7S
                Else
                    vysledokPovodCeny = ePovodCeny.Cena_7
                End If
            Case eCenoveHladiny.Cena_8
                If lJeStaraCena Then
                    vysledokPovodCeny = ePovodCeny.Cena_8S
                Else
                    vysledokPovodCeny = ePovodCeny.Cena_8
                End If
        End Select
        ' The later overrides take precedence: a manually entered price wins over an individual
        ' price list, which wins over the level. For example, Cena_3 with an old price gives
        ' Cena_3S, but if the price is also manual the result is Manuálne_zadaná.
        If lJeZIndCennika Then vysledokPovodCeny = ePovodCeny.Ind_Cenník
        If CenaManualneZadana Then vysledokPovodCeny = ePovodCeny.Manuálne_zadaná
        Return vysledokPovodCeny
    End Function

    Public Function DajCenovuHladinu(karta As tKarta) As eAkaCenaTyp
        ' Each later assignment overrides the one before: first the global default, then the
        ' document's level, and last the level matched from the line's unit.
        DajCenovuHladinu = DirectCast(Uow.AplikaciaData, AplikaciaDataEcoSun).Nastavenia.GlobalOasis.VydavatZaCenu
        If DokladFenrevel IsNot Nothing Then DajCenovuHladinu = DokladFenrevelShop.DajCenovuHladinu()
        If MJPV IsNot Nothing Then DajCenovuHladinu = DajHladinuCenyPodlaMJ(karta)
    End Function
    Private Function DajHladinuCenyPodlaMJ(karta As tKarta) As eAkaCenaTyp
        ' The line's unit is matched against the catalog's eight price units in order, and the
        ' first match wins. With no match the function returns the enum's default value.
        ' karta.Katalog must be set.
        If karta.Katalog.MjPreCenu1?.Oid = MJPV.Oid Then
            Return eAkaCenaTyp.Cena_1
        ElseIf karta.Katalog.MjPreCenu2?.Oid = MJPV.Oid Then
            Return eAkaCenaTyp.Cena_2
        ElseIf karta.Katalog.MjPreCenu3?.Oid = MJPV.Oid Then
            Return eAkaCenaTyp.Cena_3
        ElseIf karta.Katalog.MjPreCenu4?.Oid = MJPV.Oid Then
            Return eAkaCenaTyp.Cena_4
        ElseIf karta.Katalog.MjPreCenu5?.Oid = MJPV.Oid Then
            Return eAkaCenaTyp.Cena_5
        ElseIf karta.Katalog.MjPreCenu6?.Oid = MJPV.Oid Then
            Return eAkaCenaTyp.Cena_6
        ElseIf karta.Katalog.MjPreCenu7?.Oid = MJPV.Oid Then
            Return eAkaCenaTyp.Cena_7
        ElseIf karta.Katalog.MjPreCenu8?.Oid = MJPV.Oid Then
            Return eAkaCenaTyp.Cena_8
        End If
    End Function

    ''' <summary> Vrati zda se ma cena skladove karty nastavit v cudzej mene    </summary>
    Private Function NastavitPredajneCenyZah() As Boolean

        ' The function returns False for a domestic-currency line and for any level outside Cena_1
        ' to Cena_8.
        NastavitPredajneCenyZah = False
        If CudziaMena() Then
            Dim globFenrevel = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
            Dim CenovaHladina = Me.CenovaHladina
            ' Because And does not short-circuit, DokladFenrevelShop.CenyNaKarte is evaluated
            ' whenever the currency is foreign, even when the level is not Podľa_vyd_miesta.
            If Me.CenovaHladina = eAkaCenaTyp.Podľa_vyd_miesta And DokladFenrevelShop.CenyNaKarte IsNot Nothing Then CenovaHladina = DokladFenrevelShop.CenyNaKarte.CenovaHladina
            Select Case CenovaHladina
                Case eAkaCenaTyp.Cena_1 : Return GetNastavitCenyZah(globFenrevel.MenaCeny1)
                Case eAkaCenaTyp.Cena_2 : Return GetNastavitCenyZah(globFenrevel.MenaCeny2)
                Case eAkaCenaTyp.Cena_3 : Return GetNastavitCenyZah(globFenrevel.MenaCeny3)
                Case eAkaCenaTyp.Cena_4 : Return GetNastavitCenyZah(globFenrevel.MenaCeny4)
                Case eAkaCenaTyp.Cena_5 : Return GetNastavitCenyZah(globFenrevel.MenaCeny5)
                Case eAkaCenaTyp.Cena_6 : Return GetNastavitCenyZah(globFenrevel.MenaCeny6)
                Case eAkaCenaTyp.Cena_7 : Return GetNastavitCenyZah(globFenrevel.MenaCeny7)
                Case eAkaCenaTyp.Cena_8 : Return GetNastavitCenyZah(globFenrevel.MenaCeny8)
            End Select

        End If

    End Function
    Private Function GetNastavitCenyZah(MenaCeny As tMena) As Boolean
        If MenaCeny IsNot Nothing Then
            ' The currency codes are compared with =. A price level with no currency configured
            ' never counts as foreign-priced.
            Return MenaCeny.KodMeny = DokladFenrevel.Mena.KodMeny
        Else
            Return False
        End If
    End Function

#End Region


    Protected Overrides Sub OnSaving()
        If TypeOf Me Is tPolCPCD Then
            ' For tPolCPCD lines, an existing Katalog is kept when there is no card; every other
            ' line type clears Katalog when SkladKarta is Nothing.
            If SkladKarta IsNot Nothing Then Katalog = SkladKarta?.Katalog
        Else
            Katalog = SkladKarta?.Katalog
        End If


        ' With application logic off, only the Katalog sync above happens before the base save.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If


        ' A tPolFS line on a document with manual pre-posting, under the protection setting, is
        ' saved with no price, quantity, period or discount changes.
        If ManualnaKontaciaSluzba.OchranaBeznychZapisovZapnuta AndAlso TypeOf Me Is tPolFS AndAlso DirectCast(Me, tPolFS).DokladFS?.ManualnaPredkontaciaFA Then
            'tu nic nemenime o poli
            MyBase.OnSaving()
        Else

            ' The flag is reset on every save and set again only when the line still qualifies as
            ' text-only.
            IbaText = False
            If (SkladKarta Is Nothing) Then
                ' A line with no card, some note text and all four prices at zero counts as
                ' text-only, unless the document is a tDokladCPCD. Its quantities are then zeroed
                ' and its VAT fields cleared so that it carries no stock or tax effect.
                If ((ObneDor.Fw.Data.DataSpolFun.MaHodnotu(PoznamkaText) And (Me.CenaBezDph = 0) And (Me.CenaDph = 0) And (Me.CmCenaBezDph = 0) And (Me.CmCenaDph = 0))) Then
                    Dim bolDokladCPCD As Boolean = False
                    If DokladFenrevel IsNot Nothing Then
                        If TypeOf (DokladFenrevel) Is tDokladCPCD Then
                            bolDokladCPCD = True
                        End If
                    End If
                    If bolDokladCPCD = False Then
                        IbaText = True    'pri cena po cenu je mozne zadat prazdnu polozku. Koli tomy tu treba takuto polozku odlisit 
                        Me.Vydaj = 0
                        Me.Vydaj_mj = 0
                        Me.Prijem = 0
                        Me.Prijem_mj = 0
                        Me.DphPlnenie = Nothing
                        Me.DphSadzba = Nothing
                    End If
                End If
            End If

            Dim neMenitPolozkuKoliObdobieJeUzavrete As Boolean = False
            If DokladFenrevel IsNot Nothing Then
                ' A save in a locked month is rejected only when NepovoleneProperty finds recorded
                ' changes. Subclasses can turn the whole check off through
                ' IgnorovatZamknuteObdobie.
                If Not IgnorovatZamknuteObdobie() AndAlso DataSpolfunEcoSun.jeZamknutyMesiac(DokladFenrevel.ObdobieMesiac.ToString, Uow.AplikaciaData) Then
                    If NepovoleneProperty() Then
                        Throw New ObneDor.Fw.Data.ExceptionValidaciaCommit(String.Format("Obdobie {0} v roku {1} je uzamknuté",
                                                   DokladFenrevel.ObdobieMesiac, Uow.AplikaciaData.ROT.AppRok.Rok))
                    End If
                End If
            End If

            ' Existing lines have their discounts recalculated only when the user setting allows
            ' changing discounted lines. New lines skip this.
            If (Not Me.NovyZaznam AndAlso AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.PovolitZmenuPolozkySoZlavou = True) Then
                Dim TempZlavaIndivid As Decimal
                Dim TempCmZlavaIndivid As Decimal
                ' Each discount type with a nonzero percentage follows the same steps: its
                ' domestic and foreign amounts are copied into locals, passed through
                ' VyratajZlavuPriZmeneMnozstva, and written back. Types with a zero percentage are
                ' left untouched.
                If Me.ZlavaIndividPercento <> 0 Then
                    TempZlavaIndivid = Me.ZlavaIndivid
                    TempCmZlavaIndivid = Me.CmZlavaIndivid
                    VyratajZlavuPriZmeneMnozstva(TempZlavaIndivid, TempCmZlavaIndivid)
                    Me.CmZlavaIndivid = TempCmZlavaIndivid
                    Me.ZlavaIndivid = TempZlavaIndivid
                End If
                Dim TempZlavaMnozstevna, TempCmZlavaMnozstevna As Decimal
                If Me.ZlavaMnozstevnaPercento <> 0 Then
                    TempZlavaMnozstevna = Me.ZlavaMnozstevna
                    TempCmZlavaMnozstevna = Me.CmZlavaMnozstevna
                    VyratajZlavuPriZmeneMnozstva(TempZlavaMnozstevna, TempCmZlavaMnozstevna)
                    Me.CmZlavaMnozstevna = TempCmZlavaMnozstevna
                    Me.ZlavaMnozstevna = TempZlavaMnozstevna
                End If
                Dim TempZlavaTovarOdber, TempCmZlavaTovarOdber As Decimal
                If Me.ZlavaTovarOdberPercento <> 0 Then
                    TempZlavaTovarOdber = Me.ZlavaTovarOdber
                    TempCmZlavaTovarOdber = Me.CmZlavaTovarOdber
                    VyratajZlavuPriZmeneMnozstva(TempZlavaTovarOdber, TempCmZlavaTovarOdber)
                    Me.CmZlavaTovarOdber = TempCmZlavaTovarOdber
                    Me.ZlavaTovarOdber = TempZlavaTovarOdber
                End If
            End If

            ' The base save runs after all the adjustments above, so it sees their final values.
            MyBase.OnSaving()
        End If

    End Sub
    Protected Overridable Function IgnorovatZamknuteObdobie() As Boolean
        ' This is the default for the locked-period check; a subclass that returns True can be
        ' saved in a locked month.
        Return False
    End Function

    Private Function NepovoleneProperty() As Boolean
        NepovoleneProperty = True
        ' An empty change log means nothing was edited, so the save is allowed even in a locked
        ' period.
        If LogZmien.ChangedProperties.Count = 0 Then NepovoleneProperty = False
    End Function

    Public Overridable Sub OnSavingDokladu()
        '<< Kazdej polozke sa umoznuje opravit sumarnu zlavu priradenu pri pridavani tejto Pol do dokladu
    End Sub


#Region "Vkladanie Prodanjch - vydanich poloziek"

    ''' <summary> Vymaze polozku a prepocita Sumu dokladu ak je to treba a detail karty ak sa rusi dokladz karte </summary>
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()


        ' The owning document is captured here because the tParagonPol branch below can unlink it.
        ' OnDeleted then recalculates the captured document.
        DelDoklad = DokladFenrevelShop


        ' The wrapper item is deleted together with the line.
        If ObalPolozkaBase IsNot Nothing Then ObalPolozkaBase.Delete()

        With Me.GetType
            ' The check uses the exact type, so subclasses of tParagonPol do not take this branch.
            If .Equals(GetType(tParagonPol)) Then
                With CType(Me, tParagonPol)
                    ' When the whole receipt is being deleted, the reference is left in place;
                    ' otherwise the line is detached from its receipt.
                    If .Paragon IsNot Nothing AndAlso .Paragon.IsDeleted Then

                    Else
                        .Paragon = Nothing
                    End If
                End With
            ElseIf Me.GetType().Equals(GetType(tVyrobnyPrikazPol)) Then
            End If
        End With

        SkontrolujCiMojaKartaNebolaOdstranena()

    End Sub
    Protected Overrides Sub OnDeleted()
        MyBase.OnDeleted()
        If AplikacnaLogikaVypnuta Then Exit Sub

        ' The recalculation happens only after the row is gone, so the totals no longer include
        ' it. DelDoklad is then cleared so that a later delete does not reuse it. When application
        ' logic is off, the method exits before both steps.
        If DelDoklad IsNot Nothing And DelDokladPrepocet Then DelDoklad.Prepocet()
        DelDoklad = Nothing
    End Sub

    ''' <summary> Ak by sa dalo v buducnosti niektoru riadenie polozky vytiahnut na tuto uroven tak by sa to zrealizovalo pre vsetky FS, afak doteraz sa to robilo len u FS ak existuje karta </summary>
    Private Sub PrepocetMJPoZmenePohybu(propertyName As String)

        ' This path applies only to a tPolFS line that has a stock card and a unit of type MJ,
        ' with the purchases service enabled. Every other case converts the quantities one to one
        ' through PrepocetMJ(True).
        If TypeOf Me Is tPolFS AndAlso SkladKarta IsNot Nothing AndAlso
                    MJPV IsNot Nothing AndAlso
                    MJPV.Typ = eTypMJ.MJ AndAlso NakupySluzba.Zapnute(Me.Uow) Then

            ' The edited quantity side is recalculated and the other side is left alone. Editing
            ' Vydaj recomputes only Vydaj_mj, editing Prijem recomputes only Prijem_mj, and any
            ' other property recomputes both.
            If propertyName <> NameOf(Me.Vydaj) Then Prijem_mj = MJPV.PrepocitajMJ(Prijem)
            If propertyName <> NameOf(Me.Prijem) Then Vydaj_mj = MJPV.PrepocitajMJ(Vydaj)
            PrepocetHmotnostiObjemu()


            Cena_mj = MJPV.PrepocitajCenu(Me.CenaBezDph, Me, eDphVypocet.Nepočítať, True)

        Else
            PrepocetMJ(True)
        End If
    End Sub
    ''' <summary> Prepocita MJ polozky podla MJ ak tato polozka nie je v m.j. . Cena je prepocitana len ak je v D.Bez.Dph. (pri polozke v MJ nie je CenaJeVMJ) </summary>
    Public Overridable Sub PrepocetMJ(Optional KusyRucne As Boolean = False)
        PrepocetHmotnostiObjemu()

        ' With manual pieces, the unit quantities and the unit price are copied one to one from
        ' the base values.
        If KusyRucne Then
            Prijem_mj = Prijem
            Vydaj_mj = Vydaj
            Cena_mj = CenaBezDph

        Else

            If MJPV IsNot Nothing Then

                ' For a unit of type MJ, only the receipt or the issue quantity is converted,
                ' depending on the document's movement direction, and the unit price is converted
                ' from CenaBezDph.
                If MJPV.Typ = eTypMJ.MJ Then
                    If DokladFenrevelShop.TpohPrijem Then
                        Prijem_mj = MJPV.PrepocitajMJ(Prijem)
                    Else
                        Vydaj_mj = MJPV.PrepocitajMJ(Vydaj)
                    End If
                    Cena_mj = MJPV.PrepocitajCenu(Me.CenaBezDph, Me, eDphVypocet.Nepočítať, True)

                Else

                    ' For a package unit, the quantity comes from the package count Balenie and is
                    ' written to both the unit field and the base field.
                    If DokladFenrevelShop.TpohPrijem Then
                        Prijem_mj = MJPV.PrepocitajMJ(Balenie)
                        Prijem = Prijem_mj
                    Else
                        Vydaj_mj = MJPV.PrepocitajMJ(Balenie)
                        Vydaj = Vydaj_mj
                    End If


                    ' For a fixed price, the unit's sale price is converted and stored on the side
                    ' its price type names. The other side is then derived only in two cases:
                    ' VAT-exclusive entry in Zhora mode (derived upward) and VAT-inclusive entry
                    ' in the other mode (derived downward). In the other two combinations the
                    ' other side is left unchanged.
                    If MJPV.VypocetCeny = eVypocetCenyMJPV.PevnáCena Then
                        If DphVypocet() = eDphVypocet.Zhora Then
                            If MJPV.TypCeny = eTypCenyMJPV.BezDPH Then
                                Me.CenaBezDph = MJPV.PrepocitajCenu(MJPV.PrepocitajMJ(MJPV.PredajnaCena, True), Me, eDphVypocet.Nepočítať, False)
                                Dim lCena As Decimal = Me.CenaBezDph
                                Dim lCenaDPH As Decimal = Me.CenaDph
                                PrepoctyOasis.VypocitajCenyZdola(lCena, lCenaDPH, Me.DphSadzba, eCharakterCeny.Veľkoobchodná, ZaokruhlenieCien, False)

                                Me.CenaDph = lCenaDPH
                                Me.CenaBezDph = lCena
                            Else
                                Me.CenaDph = MJPV.PrepocitajCenu(MJPV.PrepocitajMJ(MJPV.PredajnaCena, True), Me, eDphVypocet.Nepočítať, False)
                            End If
                        Else
                            If MJPV.TypCeny = eTypCenyMJPV.BezDPH Then
                                Me.CenaBezDph = MJPV.PrepocitajCenu(MJPV.PrepocitajMJ(MJPV.PredajnaCena, True), Me, eDphVypocet.Nepočítať, False)
                            Else
                                Me.CenaDph = MJPV.PrepocitajCenu(MJPV.PrepocitajMJ(MJPV.PredajnaCena, True), Me, eDphVypocet.Nepočítať, False)
                                Dim lCena As Decimal = Me.CenaBezDph
                                Dim lCenaDPH As Decimal = Me.CenaDph
                                PrepoctyOasis.VypocitajCenyZhora(lCena, lCenaDPH, Me.DphSadzba, eCharakterCeny.Maloobchodná, ZaokruhlenieCien, False)
                                Me.CenaDph = lCenaDPH
                                Me.CenaBezDph = lCena
                            End If
                        End If
                    ElseIf MJPV.VypocetCeny = eVypocetCenyMJPV.PrepočetKoeficient Then
                        If DphVypocet() = eDphVypocet.Zhora Then
                            Me.CenaDph = MJPV.PrepocitajCenu(Me.CenaDph, Me, eDphVypocet.Nepočítať, False)
                        Else
                            Me.CenaBezDph = MJPV.PrepocitajCenu(Me.CenaBezDph, Me, eDphVypocet.Nepočítať, False)
                        End If
                    End If
                    ' For package units, the unit price is always the price without VAT after the
                    ' price rules above.
                    Cena_mj = Me.CenaBezDph
                End If

            Else
                ' Without a unit there is no package conversion, so the package count is cleared.
                Balenie = 0
            End If
        End If

    End Sub
    ''' <summary> Vrati koeficient pomeru baleni ku MJ  </summary>
    Public Function KoeficientBaleniaMJ() As Decimal
        'Vrati MJ pre jedno BALENIE!!!!
        If MJPV?.Typ = eTypMJ.MJ Then
            'BALENIE MJ
            If Me.Vydaj <> 0 Then
                ' For an MJ unit the result is base quantity per unit, taken from issue when Vydaj
                ' is nonzero and from receipt otherwise. For example, Vydaj 12 with Vydaj_mj 2
                ' gives 6.
                Return Me.Vydaj / Me.Vydaj_mj
            Else
                Return Me.Prijem / Me.Prijem_mj
            End If
        Else
            'MJ BALENIE
            If Me.Balenie <> 0 Then
                If Me.Vydaj <> 0 Then
                    ' For a package unit the result is unit quantity per package. For example,
                    ' Vydaj_mj 10 with Balenie 5 gives 2. A zero package count returns 1.
                    Return Me.Vydaj_mj / Me.Balenie
                Else
                    Return Me.Prijem_mj / Me.Balenie
                End If
            Else
                Return 1
            End If
        End If
    End Function

#End Region
End Class

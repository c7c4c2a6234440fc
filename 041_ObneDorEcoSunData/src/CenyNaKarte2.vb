' Caches price lists, their items, organization links and currencies in memory, plus price records
' keyed by catalog or card Oid, so that price lookups don't query the database on every call.
' Callers run InicializaciaZoznamov once, fill ListCienKatalog or ListCienKarta, and call
' VytvorZoznamPoloziekCennikovKatalogu for the catalog at hand. Only then can DajNajlepsiuCenuV2
' or DajNajlepsiuCenuKartaV2 be used. Each of these reads the catalog or card price from a Cena
' record and compares it with the lowest applicable price-list price. The flags MamZmenuPoli and
' MamZmenuPoliCennikov let the lookups rebuild prepared fields and the selected price lists
' lazily, only after something has changed. Results are left in shared fields such as HodnotaCena,
' HodnotaCenaCennikova, PouzitaCenaZCennika and lCenaZKarty.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

Partial Public Class CenyNaKarte2
    Inherits CenyNaKarte

    Public Sub New()
        MyBase.New(False)
    End Sub

    Enum eTypZoznamu
        Katalog
        Karta
    End Enum

#Region "kvoli rychlosti"
    ''' <summary>
    ''' Loads the shared caches; the price-list and organization overrides below also store their
    ''' results in ListCennikov and ListOrganizaciiCennikov. This must run before any price-list
    ''' lookup, because DajMenu reads ListMien and the selection code reads the other three lists.
    ''' </summary>
    Public Sub InicializaciaZoznamov(ADE As AplikaciaDataEcosun)
        VytvorZoznamCennikov(ADE)
        VytvorZoznamPoloziekCennikov(ADE)
        VytvorZoznamOrganizaciiCennikov(ADE)
        VytvorZoznamMien(ADE, New UnitOfWorkEcoSun(ADE))

    End Sub
    ''' <summary>
    ''' Each call discards the previous catalog dictionary and refills it, either completely or only
    ''' for the Oids given in ZoznamOid. The unit of work lives only while the dictionary is filled.
    ''' </summary>
    Public Sub InicializaciaZoznamuCienKatalog(ADE As AplikaciaDataEcosun, Optional ZoznamOid As List(Of Guid) = Nothing)
        ListCienKatalog = New Dictionary(Of Guid, Cena)()
        Using uow As New UnitOfWorkEcoSun(ADE)
            If ZoznamOid Is Nothing Then
                NaplnZoznamCienKatalog(uow)
            Else
                NaplnZoznamCienKatalog(ZoznamOid, uow)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Same as the catalog variant, but fills ListCienKarta, which DajCenuKarta reads.
    ''' </summary>
    Public Sub InicializaciaZoznamuCienKarta(ADE As AplikaciaDataEcosun, Optional ZoznamOid As List(Of Guid) = Nothing)
        ListCienKarta = New Dictionary(Of Guid, Cena)()
        Using uow As New UnitOfWorkEcoSun(ADE)
            If ZoznamOid Is Nothing Then
                NaplnZoznamCienKarta(uow)
            Else
                NaplnZoznamCienKarta(ZoznamOid, uow)
            End If
        End Using
    End Sub


    ''' <summary>
    ''' One price record with eight numbered slots, each in a base, Dph, S and Neviazana form, plus
    ''' the matching PlatnostCeny dates. Lookups pick a slot by building the property name as a
    ''' string.
    ''' </summary>
    Public Class Cena
        Public Property KatKartaOid As Guid

        Public Property CenaBezDph1 As Decimal
        Public Property CenaBezDph2 As Decimal
        Public Property CenaBezDph3 As Decimal
        Public Property CenaBezDph4 As Decimal
        Public Property CenaBezDph5 As Decimal
        Public Property CenaBezDph6 As Decimal
        Public Property CenaBezDph7 As Decimal
        Public Property CenaBezDph8 As Decimal

        Public Property CenaDph1 As Decimal
        Public Property CenaDph2 As Decimal
        Public Property CenaDph3 As Decimal
        Public Property CenaDph4 As Decimal
        Public Property CenaDph5 As Decimal
        Public Property CenaDph6 As Decimal
        Public Property CenaDph7 As Decimal
        Public Property CenaDph8 As Decimal

        Public Property CenaBezDph1S As Decimal
        Public Property CenaBezDph2S As Decimal
        Public Property CenaBezDph3S As Decimal
        Public Property CenaBezDph4S As Decimal
        Public Property CenaBezDph5S As Decimal
        Public Property CenaBezDph6S As Decimal
        Public Property CenaBezDph7S As Decimal
        Public Property CenaBezDph8S As Decimal

        Public Property CenaDph1S As Decimal
        Public Property CenaDph2S As Decimal
        Public Property CenaDph3S As Decimal
        Public Property CenaDph4S As Decimal
        Public Property CenaDph5S As Decimal
        Public Property CenaDph6S As Decimal
        Public Property CenaDph7S As Decimal
        Public Property CenaDph8S As Decimal

        Public Property PlatnostCeny1 As Date
        Public Property PlatnostCeny2 As Date
        Public Property PlatnostCeny3 As Date
        Public Property PlatnostCeny4 As Date
        Public Property PlatnostCeny5 As Date
        Public Property PlatnostCeny6 As Date
        Public Property PlatnostCeny7 As Date
        Public Property PlatnostCeny8 As Date

        Public Property CenaBezDph1Neviazana As Decimal
        Public Property CenaBezDph2Neviazana As Decimal
        Public Property CenaBezDph3Neviazana As Decimal
        Public Property CenaBezDph4Neviazana As Decimal
        Public Property CenaBezDph5Neviazana As Decimal
        Public Property CenaBezDph6Neviazana As Decimal
        Public Property CenaBezDph7Neviazana As Decimal
        Public Property CenaBezDph8Neviazana As Decimal

        Public Property CenaDph1Neviazana As Decimal
        Public Property CenaDph2Neviazana As Decimal
        Public Property CenaDph3Neviazana As Decimal
        Public Property CenaDph4Neviazana As Decimal
        Public Property CenaDph5Neviazana As Decimal
        Public Property CenaDph6Neviazana As Decimal
        Public Property CenaDph7Neviazana As Decimal
        Public Property CenaDph8Neviazana As Decimal

        Public Property CenaBezDph1SNeviazana As Decimal
        Public Property CenaBezDph2SNeviazana As Decimal
        Public Property CenaBezDph3SNeviazana As Decimal
        Public Property CenaBezDph4SNeviazana As Decimal
        Public Property CenaBezDph5SNeviazana As Decimal
        Public Property CenaBezDph6SNeviazana As Decimal
        Public Property CenaBezDph7SNeviazana As Decimal
        Public Property CenaBezDph8SNeviazana As Decimal

        Public Property CenaDph1SNeviazana As Decimal
        Public Property CenaDph2SNeviazana As Decimal
        Public Property CenaDph3SNeviazana As Decimal
        Public Property CenaDph4SNeviazana As Decimal
        Public Property CenaDph5SNeviazana As Decimal
        Public Property CenaDph6SNeviazana As Decimal
        Public Property CenaDph7SNeviazana As Decimal
        Public Property CenaDph8SNeviazana As Decimal

        Public Property PlatnostCeny1Neviazana As Date
        Public Property PlatnostCeny2Neviazana As Date
        Public Property PlatnostCeny3Neviazana As Date
        Public Property PlatnostCeny4Neviazana As Date
        Public Property PlatnostCeny5Neviazana As Date
        Public Property PlatnostCeny6Neviazana As Date
        Public Property PlatnostCeny7Neviazana As Date
        Public Property PlatnostCeny8Neviazana As Date

        ''' <summary>
        ''' Reads a property by its name through reflection, so a name composed from CenaPole, "S"
        ''' and "Neviazana" must match a declared property exactly. For example, "CenaDph3" &amp;
        ''' "S" &amp; "Neviazana" reads CenaDph3SNeviazana. For an unknown name GetProperty returns
        ''' Nothing, and the GetValue call then throws NullReferenceException.
        ''' </summary>
        Public Function GetMemberValue(Pole As String) As Object
            Return GetPropertyValue(Of Object)(Me, Pole)
        End Function
        Private Function GetPropertyValue(Of T)(obj As Object, propName As String) As T
            Return CType(obj.[GetType]().GetProperty(propName).GetValue(obj, Nothing), T)
        End Function
    End Class

    ''' <summary>
    ''' Keyed by catalog Oid; filled by InicializaciaZoznamuCienKatalog and read by DajCenuKatalog.
    ''' </summary>
    Public ListCienKatalog As Dictionary(Of Guid, CenyNaKarte2.Cena)
    ''' <summary>
    ''' Keyed by card Oid; filled by InicializaciaZoznamuCienKarta and read by DajCenuKarta.
    ''' </summary>
    Public ListCienKarta As Dictionary(Of Guid, CenyNaKarte2.Cena)
    ''' <summary>
    ''' Currencies keyed by Oid, loaded by VytvorZoznamMien and read by DajMenu.
    ''' </summary>
    Public ListMien As Dictionary(Of Guid, tMena)
    Public ListCennikov As List(Of Cennik)
    ''' <summary>
    ''' Items of all price lists across all catalogs, loaded once by VytvorZoznamPoloziekCennikov.
    ''' </summary>
    Public ListPoloziekCennikov As List(Of CennikPolozka)
    ''' <summary>
    ''' Subset of ListPoloziekCennikov for one catalog; DajPlatnuCenuCennikovuV2 reads only this
    ''' list, so it must be built for the catalog being priced.
    ''' </summary>
    Public ListPoloziekCennikovKatalog As List(Of CennikPolozka)
    Public ListOrganizaciiCennikov As List(Of CenyNaKarte.CennikOrganizacia)

    ''' <summary>
    ''' Rebuilt by PripravPoliaPreCenuCennikovuKarty_CoreV2: general price lists come first, then
    ''' individual ones. The list is cleared rather than replaced, so existing references see the
    ''' new contents.
    ''' </summary>
    Public ZoznamVybranychCennikov As List(Of CennikItemV2)
    ''' <summary>
    ''' Oids of ZoznamVybranychCennikov, kept as a set so the item query in DajPlatnuCenuCennikovuV2
    ''' can filter with a fast Contains.
    ''' </summary>
    Public ListZoznamVybranychCennikovOid As HashSet(Of Guid)
    ''' <summary>
    ''' True when at least one selected price list has the type that was requested while building
    ''' the selection.
    ''' </summary>
    Public ZoznamVybranychCennikov_ExistujeAsponJedenZakaznicky As Boolean

    ''' <summary>
    ''' Flattened price-list item: its own Oid, the owning price list's Oid and type, both prices
    ''' and the catalog Oid.
    ''' </summary>
    Public Class CennikPolozka
        Public Property Oid As Guid
        Public Property Cennik As Guid
        Public Property Typ As tCennik.eTypCennika
        Public Property CenaBezDph As Decimal
        Public Property CenaDph As Decimal
        Public Property Katalog As Guid
    End Class

    Public Class CennikItemV2
        Inherits CenyNaKarte.CennikItem

        Public Property SkladyHashSet As HashSet(Of Guid)
        ''' <summary>
        ''' Besides the base fields, parses the comma-separated Sklady text into SkladyHashSet.
        ''' Tokens are trimmed and any token that isn't a valid Guid is skipped without error.
        ''' </summary>
        Public Sub New(lOid As Guid, lPopis As String, lNazov As String, lPlatnost As String, lTyp As tCennik.eTypCennika, lPlatiPreCenu As tCennik.eHladina, lSklady As String, lMena As tMena, lNieZlavy As Boolean)
            MyBase.New(lOid, lPopis, lNazov, lPlatnost, lTyp, lPlatiPreCenu, lSklady, lMena, lNieZlavy)
            SkladyHashSet = New HashSet(Of Guid)()

            ' Rozparsovať reťazec Sklady na zoznam GUID
            If Not String.IsNullOrEmpty(Sklady) Then
                Dim skladyArr() As String = Sklady.Split(","c)
                For Each skladStr As String In skladyArr
                    Dim ClovekGuid As Guid
                    If Guid.TryParse(skladStr.Trim(), ClovekGuid) Then
                        SkladyHashSet.Add(ClovekGuid)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Returns True when the item has no Sklady text or when the given sklad is Guid.Empty;
        ''' otherwise it checks membership. If Sklady has text but no valid Guid, the set is empty,
        ''' so any non-empty sklad gets False.
        ''' </summary>
        Public Function PlatiPreSkladyV2(sklad As Guid) As Boolean
            ' Vráťte True, ak Sklady je prázdne
            If Sklady.IsEmpty() Then Return True

            ' Vráťte False, ak ID nie je v zozname Sklady

            If sklad.IsEmpty() Then Return True
            Return SkladyHashSet.Contains(sklad)
        End Function
    End Class

    ''' <summary>
    ''' Takes the catalog price first; that call may run PripravPoliaPreCenuKarty and clear
    ''' MamZmenuPoli, so the price-list call that follows does not repeat it. The price-list price
    ''' replaces the catalog price only when it is non-zero and is either lower, or comes from a
    ''' customer-type list under VzdyIndividualnaCena, or from a general list under
    ''' VzdyVseobecnyCennik. Example: catalog 10 and list 8 return 8 with CenaZIndivCennika True.
    ''' Catalog 10 and a customer list at 12 return 12 only when VzdyIndividualnaCena is True.
    ''' </summary>
    Public Function DajNajlepsiuCenuV2(lkatalog As Guid, pUow As UnitOfWorkEcoSun) As Decimal
        Dim lCena As Decimal = 0
        Dim lCenaCennik As Decimal = 0
        lCena = DajPlatnuCenuV2(lkatalog, pUow)
        CenaZIndivCennika = False
        Dim lCennik As tCennik = Nothing
        ' With NechcemCennik set, lCenaCennik stays 0, so the condition below falls to the Else
        ' branch even if MalCenuCennikovu is still True from an earlier call.
        If Not NechcemCennik Then
            lCenaCennik = DajPlatnuCenuCennikovuV2(lkatalog, pUow)
        End If
        If MalCenuCennikovu AndAlso lCenaCennik <> 0 AndAlso (lCenaCennik < lCena OrElse (PouzitaCenaZCennika?.Typ = tCennik.eTypCennika.Na_zákazníka And VzdyIndividualnaCena(pUow)) OrElse (PouzitaCenaZCennika?.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták And VzdyVseobecnyCennik(pUow))) Then
            lCena = lCenaCennik
            CenaZIndivCennika = True
            If lCennik IsNot Nothing Then DruhCeny = lCennik.DruhCeny
        Else
            ' Points PouzitaCenaZCennika at the card or catalog price record, so callers see that
            ' the price did not come from a price list.
            PouzitaCenaZCennika = lCenaZKarty
        End If
        Return lCena
    End Function

    ''' <summary>
    ''' Resets the price-list outputs and then, only when MamZmenuPoliCennikov is set, prepares the
    ''' card fields (if MamZmenuPoli) and rebuilds the selected price lists (unless
    ''' JeVlastnyCennik). It returns the lowest non-zero item price among the applicable selected
    ''' lists, or 0 if there is none.
    ''' </summary>
    Public Function DajPlatnuCenuCennikovuV2(lkatalog As Guid, pUow As UnitOfWorkEcoSun, Optional ByRef in_Karta As Guid = Nothing, Optional preTypCennika As tCennik.eTypCennika = tCennik.eTypCennika.Na_zákazníka) As Decimal
        MalCenuCennikovu = False
        PouzitaCenaZCennika = Nothing
        HodnotaCenaCennikova = 0
        PocetOsloveniCennikov += 1
        If MamZmenuPoliCennikov Then
            If MamZmenuPoli Then
                PripravPoliaPreCenuKarty(pUow)
                MamZmenuPoli = False
            End If
            If Not JeVlastnyCennik Then PripravPoliaPreCenuCennikovuKarty(pUow, preTypCennika)
            MamZmenuPoliCennikov = False
        End If

        ' With no selected price lists the result is 0 and PouzitaCenaZCennika stays Nothing.
        If Not mamCenniky Then Return HodnotaCenaCennikova

        Dim lCenaPol As Decimal
        If ListZoznamVybranychCennikovOid IsNot Nothing AndAlso ListZoznamVybranychCennikovOid.Count > 0 Then
            lCenaPol = 0
            ' Decimal.MaxValue is a sentinel for the minimum search; it is turned back into 0 at
            ' the end when no item qualified.
            HodnotaCenaCennikova = Decimal.MaxValue
            ' Keeps only those items of the current catalog that belong to a selected price list,
            ' so ListPoloziekCennikovKatalog must already hold that catalog's items.
            Dim ListPolozky = (From CennikPol In ListPoloziekCennikovKatalog
                               Where ListZoznamVybranychCennikovOid.Contains(CennikPol.Cennik)
                               Select CennikOid = CennikPol.Cennik, CennikPol.Typ, CennikPol.CenaDph, CennikPol.CenaBezDph, CennikPol.Oid).ToList()
            ' Tells whether this catalog has any item from a list of the requested type; the
            ' general-list skip below relies on it.
            Dim ExistujeTyp As Boolean = ListPolozky.Where(Function(x) x.Typ = preTypCennika).Any()

            For Each lCennikItem As CennikItemV2 In ZoznamVybranychCennikov
                ' Lists that don't apply to the current price level or to OidSkladu are ignored
                ' and keep their previous CenaCennikova.
                If Not lCennikItem.PlatiPreCenovuHladinu(CenovaHladina) Then Continue For
                If Not lCennikItem.PlatiPreSkladyV2(OidSkladu) Then Continue For
                ' Under VzdyIndividualnaCena, general lists are skipped when a customer-type list
                ' is selected and this catalog has an item of the requested type, so a general
                ' list cannot undercut the individual price.
                If VzdyIndividualnaCena(pUow) AndAlso lCennikItem.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták AndAlso ZoznamVybranychCennikov_ExistujeAsponJedenZakaznicky AndAlso ExistujeTyp Then Continue For

                Dim ListCien = (From c In ListPolozky Where c.CennikOid = lCennikItem.Oid Select c).ToList()
                If ListCien.Count > 0 Then
                    ' Set as soon as any applicable list has an item, even one priced 0; callers
                    ' therefore also check that the returned price is non-zero.
                    MalCenuCennikovu = True
                    ' Only the first usable item per list counts because of Exit For. For a
                    ' Nakupny request, items of other types are skipped until a Nakupny item is
                    ' found.
                    For Each lPolozka In ListCien
                        If preTypCennika = tCennik.eTypCennika.Nakupny AndAlso Not lPolozka.Typ = tCennik.eTypCennika.Nakupny Then Continue For
                        ' Zhora selects the CenaDph column; every other calculation mode uses
                        ' CenaBezDph.
                        If CenaVypocet = eDphVypocet.Zhora Then
                            lCenaPol = lPolozka.CenaDph
                        Else
                            lCenaPol = lPolozka.CenaBezDph
                        End If
                        ' Zero prices never win, and the strict comparison keeps the earlier list
                        ' on a tie. Example: a general list at 9 and an individual list at 9 leave
                        ' the general list as PouzitaCenaZCennika.
                        If lCenaPol <> 0 AndAlso lCenaPol < HodnotaCenaCennikova Then
                            HodnotaCenaCennikova = lCenaPol
                            PouzitaCenaZCennika = lCennikItem
                        End If
                        ' Records each list's own price on its item, even when it is not the
                        ' lowest.
                        lCennikItem.CenaCennikova = lCenaPol
                        Exit For
                    Next
                Else
                    lCennikItem.CenaCennikova = 0
                End If
            Next
        Else
            HodnotaCenaCennikova = 0
        End If
        ' Example: if every matching item is priced 0, the sentinel survives and the method
        ' returns 0.
        If HodnotaCenaCennikova = Decimal.MaxValue Then HodnotaCenaCennikova = 0
        Return HodnotaCenaCennikova
    End Function

    ''' <summary>
    ''' Builds the selection from the cached price lists and organization links instead of querying
    ''' them again.
    ''' </summary>
    Public Overrides Sub PripravPoliaPreCenuCennikovuKarty(lUow As UnitOfWorkEcoSun, Optional preTypCennika As tCennik.eTypCennika = tCennik.eTypCennika.Na_zákazníka)
        PripravPoliaPreCenuCennikovuKarty_CoreV2(lUow, preTypCennika, ListCennikov, ListOrganizaciiCennikov)
    End Sub


    ''' <summary>
    ''' Rebuilds ZoznamVybranychCennikov for the current currency, date, organization and prevadzka.
    ''' General lists are added first and individual lists of type preTypCennika after them. At the
    ''' end mamCenniky and the Oid set are updated.
    ''' </summary>
    Protected Sub PripravPoliaPreCenuCennikovuKarty_CoreV2(lUow As UnitOfWorkEcoSun, preTypCennika As tCennik.eTypCennika, lCenniky As IEnumerable(Of CenyNaKarte.Cennik), lCennikyOrg As List(Of CenyNaKarte.CennikOrganizacia))
        JeVlastnyCennik = False
        mamCenniky = False

        If ZoznamVybranychCennikov IsNot Nothing Then
            ZoznamVybranychCennikov.Clear()
        Else
            ZoznamVybranychCennikov = New List(Of CennikItemV2)
        End If
        Dim lPlatnost As String = String.Empty

        Dim ListCennikovVseobecneHladinyNevyhnutnost As List(Of CenyNaKarte.Cennik)
        ' Without OidMenyZaCenu only general lists with empty Mena qualify; otherwise MenaOid must
        ' match. Platný lists always apply, and Platný_Od_Do lists apply when ZaDatum lies within
        ' the range, with both ends included.
        If OidMenyZaCenu = Guid.Empty Then
            ListCennikovVseobecneHladinyNevyhnutnost = (From Cenniky In lCenniky
                                                        Where Cenniky.Mena.IsEmpty And Cenniky.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták And (Cenniky.Platnost = tCennik.ePlatnost.Platný Or
                                        (Cenniky.Platnost = tCennik.ePlatnost.Platný_Od_Do And Cenniky.DatumOd.Date <= ZaDatum And Cenniky.DatumDo.Date >= ZaDatum))
                                                        Select Cenniky).ToList
        Else
            ListCennikovVseobecneHladinyNevyhnutnost = (From Cenniky In lCenniky
                                                        Where Cenniky.MenaOid = OidMenyZaCenu And Cenniky.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták And (Cenniky.Platnost = tCennik.ePlatnost.Platný Or
                                        (Cenniky.Platnost = tCennik.ePlatnost.Platný_Od_Do And Cenniky.DatumOd.Date <= ZaDatum And Cenniky.DatumDo.Date >= ZaDatum))
                                                        Select Cenniky).ToList
        End If
        ' Outside e-shop mode, lists flagged LenPreEShop are dropped; a flag of Nothing counts as
        ' not flagged.
        If RezimEshop = False Then
            ListCennikovVseobecneHladinyNevyhnutnost = ListCennikovVseobecneHladinyNevyhnutnost.Where(Function(x) IsNothing(x.LenPreEShop) Or x.LenPreEShop = False).ToList
        End If
        For Each lcenn As CenyNaKarte.Cennik In ListCennikovVseobecneHladinyNevyhnutnost
            lPlatnost = DajPlatnost(lcenn.DatumOd, lcenn.DatumDo)
            ZoznamVybranychCennikov.Add(New CenyNaKarte2.CennikItemV2(lcenn.Oid, "Vš.cenník: ", lcenn.Nazov, lPlatnost, tCennik.eTypCennika.Všeobecný_akcia_leták, lcenn.PlatiPreCenu, lcenn.Sklady, DajMenu(lUow, lcenn), lcenn.NieZlavy))
        Next

        ' 3.priorita Individualne cenniky na karte hladina 
        If (_OidOrganizacie <> Guid.Empty AndAlso _OidOrganizaciePouzite.Equals(_OidOrganizacie) = False) OrElse _OidPrevadzky <> Guid.Empty Then       ' kvoli premennej _OidOrganizacie
            If lCennikyOrg Is Nothing Then
                lCennikyOrg = VytvorZoznamOrganizaciiCennikov(lUow.AplikaciaDataEcoSun)
            End If
            Dim ListCennikov As List(Of CenyNaKarte.Cennik) = Nothing
            ' Zoskupenie podľa Cennik
            Dim DicOrganizaciiCennikov = (From o In ListOrganizaciiCennikov Where o.Organizacia = OidOrganizacie).GroupBy(Function(o) o.Cennik).ToDictionary(Function(g) g.Key, Function(g) g.ToList())
            ' With a currency, a list needs a non-empty Mena and a matching MenaOid; without one,
            ' Mena must be Nothing. This differs from the IsEmpty test used for general lists.
            Dim FilterMena = If(OidMenyZaCenu <> Guid.Empty,
                                Function(c As CenyNaKarte.Cennik) c.Mena IsNot Nothing AndAlso c.Mena <> "" AndAlso c.MenaOid = OidMenyZaCenu,
                                Function(c As CenyNaKarte.Cennik) c.Mena Is Nothing)
            Dim ListCenniky = (From Cenniky In lCenniky Where Cenniky.Typ = preTypCennika AndAlso (
                Cenniky.Platnost = tCennik.ePlatnost.Platný OrElse
                        (Cenniky.Platnost = tCennik.ePlatnost.Platný_Od_Do AndAlso Cenniky.DatumOd.Date <= ZaDatum AndAlso Cenniky.DatumDo.Date >= ZaDatum)) AndAlso FilterMena(Cenniky) AndAlso DicOrganizaciiCennikov.ContainsKey(Cenniky.Oid)
                               From orgC In DicOrganizaciiCennikov(Cenniky.Oid)
                               Select Cenniky, orgC.Prevadzka).ToList
            If RezimEshop = False Then
                ListCenniky = ListCenniky.Where(Function(x) x.Cenniky.LenPreEShop = False)?.ToList
            End If

            ' Lists linked to the current prevadzka take precedence. Example: an organization has
            ' list A linked to prevadzka P and list B with no prevadzka. For P only A is selected;
            ' for any other prevadzka nothing matches, so the fallback selects B.
            If _OidPrevadzky <> Guid.Empty Then
                ListCennikov = (From x In ListCenniky Where x.Prevadzka <> Guid.Empty AndAlso x.Prevadzka = _OidPrevadzky Select x.Cenniky)?.ToList()
            End If
            If ListCennikov Is Nothing OrElse ListCennikov.Count = 0 Then
                ' Ak je Prevádzka Empty, zobrazia sa len dáta, kde je Prevádzka Empty.
                ListCennikov = (From x In ListCenniky Where x.Prevadzka = Guid.Empty Select x.Cenniky)?.ToList()
            End If

            For Each lcennIndiv As CenyNaKarte.Cennik In ListCennikov
                lPlatnost = DajPlatnost(lcennIndiv.DatumOd, lcennIndiv.DatumDo)
                ZoznamVybranychCennikov.Add(New CenyNaKarte2.CennikItemV2(lcennIndiv.Oid, "Ind.cenník: ", lcennIndiv.Nazov, lPlatnost, preTypCennika, lcennIndiv.PlatiPreCenu, lcennIndiv.Sklady, DajMenu(lUow, lcennIndiv), lcennIndiv.NieZlavy))
            Next

        End If

        ' ExistujeAsponJedenZakaznicky compares each item's Typ with preTypCennika; general items
        ' carry the general type, so only individual lists can make it True.
        If ZoznamVybranychCennikov.Count > 0 Then
            mamCenniky = True
            ListZoznamVybranychCennikovOid = New HashSet(Of Guid)(ZoznamVybranychCennikov.Select(Function(z) z.Oid))
            ZoznamVybranychCennikov_ExistujeAsponJedenZakaznicky = ZoznamVybranychCennikov.Any(Function(x) x.Typ = preTypCennika)
        Else
            ListZoznamVybranychCennikovOid = New HashSet(Of Guid)()
            ZoznamVybranychCennikov_ExistujeAsponJedenZakaznicky = False
        End If

    End Sub

    ''' <summary>
    ''' Reads the catalog price from the cached Cena record. When the catalog has no record, it
    ''' returns 0 before HodnotaCena or lCenaZKarty are touched, so they keep the values from the
    ''' previous call.
    ''' </summary>
    Public Function DajPlatnuCenuV2(lKatalog As Guid, pUow As UnitOfWorkEcoSun) As Decimal
        Dim lCena As CenyNaKarte2.Cena = DajCenuKatalog(lKatalog)
        If lCena Is Nothing Then Return 0
        HodnotaCena = 0
        PocetOsloveni += 1
        If MamZmenuPoli Then
            PripravPoliaPreCenuKarty(pUow)
            MamZmenuPoli = False
        End If
        ' The Skladová level reads the CenaPole column directly, with no date check.
        If CenovaHladina = eCenoveHladiny.Skladová Then
            HodnotaCena = CDec(lCena.GetMemberValue(CenaPole))
        Else
            ' Without a date field the result is the freshly reset 0 and lCenaZKarty is left
            ' unchanged.
            If String.IsNullOrEmpty(DatumPole) Then Return HodnotaCena
            DatumPlatCena = CDate(lCena.GetMemberValue(DatumPole))
            PridavokSCena = String.Empty
            ' When the record's date is later than ZaDatum, the S column is read instead and the
            ' date becomes the upper bound of Platnost; otherwise it is the lower bound. Example:
            ' CenaPole "CenaDph2" with a later date reads CenaDph2S.
            If DatumPlatCena.Date > ZaDatum.Date Then
                lCenaZKarty.Platnost = DajPlatnost(Date.MinValue, DatumPlatCena)
                PridavokSCena = "S"
            Else
                lCenaZKarty.Platnost = DajPlatnost(DatumPlatCena, Date.MinValue)
            End If
            HodnotaCena = CDec(lCena.GetMemberValue(CenaPole & PridavokSCena))
        End If
        ' lCenaZKarty becomes the price source that DajNajlepsiuCenuV2 assigns when the price-list
        ' price does not win.
        lCenaZKarty.Oid = lKatalog
        lCenaZKarty.CenaCennikova = HodnotaCena
        Return HodnotaCena
    End Function

    ''' <summary>
    ''' Same steps as DajPlatnuCenuV2, but reads CenaPoleBez and stores the result in
    ''' CenaCennikovaBez.
    ''' </summary>
    Public Function DajPlatnuCenuBezV2(lKatalog As Guid, pUow As UnitOfWorkEcoSun) As Decimal
        Dim lCena As CenyNaKarte2.Cena = DajCenuKatalog(lKatalog)
        If lCena Is Nothing Then Return 0
        HodnotaCena = 0
        PocetOsloveni += 1
        If MamZmenuPoli Then
            PripravPoliaPreCenuKarty(pUow)
            MamZmenuPoli = False
        End If
        If CenovaHladina = eCenoveHladiny.Skladová Then
            HodnotaCena = CDec(lCena.GetMemberValue(CenaPoleBez))
        Else
            If String.IsNullOrEmpty(DatumPole) Then Return HodnotaCena
            DatumPlatCena = CDate(lCena.GetMemberValue(DatumPole))
            PridavokSCena = String.Empty
            If DatumPlatCena.Date > ZaDatum.Date Then
                lCenaZKarty.Platnost = DajPlatnost(Date.MinValue, DatumPlatCena)
                PridavokSCena = "S"
            Else
                lCenaZKarty.Platnost = DajPlatnost(DatumPlatCena, Date.MinValue)
            End If
            HodnotaCena = CDec(lCena.GetMemberValue(CenaPoleBez & PridavokSCena))
        End If
        lCenaZKarty.Oid = lKatalog
        lCenaZKarty.CenaCennikovaBez = HodnotaCena
        Return HodnotaCena
    End Function

    ''' <summary>
    ''' Same steps as DajPlatnuCenuV2, but reads CenaPoleS and stores the result in CenaCennikovaS.
    ''' </summary>
    Public Function DajPlatnuCenuSV2(lKatalog As Guid, pUow As UnitOfWorkEcoSun) As Decimal
        Dim lCena As CenyNaKarte2.Cena = DajCenuKatalog(lKatalog)
        If lCena Is Nothing Then Return 0
        HodnotaCena = 0
        PocetOsloveni += 1
        If MamZmenuPoli Then
            PripravPoliaPreCenuKarty(pUow)
            MamZmenuPoli = False
        End If
        If CenovaHladina = eCenoveHladiny.Skladová Then
            HodnotaCena = CDec(lCena.GetMemberValue(CenaPoleS))
        Else
            If String.IsNullOrEmpty(DatumPole) Then Return HodnotaCena
            DatumPlatCena = CDate(lCena.GetMemberValue(DatumPole))
            PridavokSCena = String.Empty
            If DatumPlatCena.Date > ZaDatum.Date Then
                lCenaZKarty.Platnost = DajPlatnost(Date.MinValue, DatumPlatCena)
                PridavokSCena = "S"
            Else
                lCenaZKarty.Platnost = DajPlatnost(DatumPlatCena, Date.MinValue)
            End If
            HodnotaCena = CDec(lCena.GetMemberValue(CenaPoleS & PridavokSCena))
        End If
        lCenaZKarty.Oid = lKatalog
        lCenaZKarty.CenaCennikovaS = HodnotaCena
        Return HodnotaCena
    End Function

    ''' <summary>
    ''' Card counterpart of DajNajlepsiuCenuV2 with the same rule for choosing the price-list price.
    ''' The card price is computed first, so any field preparation it triggers has already run, and
    ''' preTypCennika is passed through to the selection.
    ''' </summary>
    Public Function DajNajlepsiuCenuKartaV2(lkarta As Guid, lkatalog As Guid, Neviazany As Boolean, pUow As UnitOfWorkEcoSun, Optional preTypCennika As tCennik.eTypCennika = tCennik.eTypCennika.Na_zákazníka) As Decimal
        Dim lCena As Decimal = DajPlatnuCenuKartaV2(lkarta, Neviazany, pUow)
        Dim lCenaCennik As Decimal = If(NechcemCennik, 0D, DajPlatnuCenuCennikovuV2(lkatalog, pUow, lkarta, preTypCennika))
        Dim lCennik As tCennik = Nothing
        BolaUplatnenaOdberatelskaZlava = False
        CenaZIndivCennika = False
        If MalCenuCennikovu AndAlso lCenaCennik <> 0 AndAlso (lCenaCennik < lCena OrElse (PouzitaCenaZCennika?.Typ = tCennik.eTypCennika.Na_zákazníka And VzdyIndividualnaCena(pUow)) OrElse (PouzitaCenaZCennika?.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták And VzdyVseobecnyCennik(pUow))) Then
            lCena = lCenaCennik
            CenaZIndivCennika = True
            If lCennik IsNot Nothing Then DruhCeny = lCennik.DruhCeny
        Else
            PouzitaCenaZCennika = lCenaZKarty
        End If
        Return lCena
    End Function

    ''' <summary>
    ''' When VsetkySklady is set, SkladNeviazany is taken from the argument and the fields are
    ''' prepared on every call, not only after a change. When SkladNeviazany is set, both the date
    ''' and the price come from the Neviazana columns.
    ''' </summary>
    Public Function DajPlatnuCenuKartaV2(lkarta As Guid, Neviazany As Boolean, pUow As UnitOfWorkEcoSun) As Decimal
        Dim lCena As CenyNaKarte2.Cena = DajCenuKarta(lkarta)
        If lCena Is Nothing Then Return 0
        HodnotaCena = 0
        PocetOsloveni += 1
        If VsetkySklady Then SkladNeviazany = Neviazany
        If MamZmenuPoli Or VsetkySklady Then
            PripravPoliaPreCenuKarty(pUow)
            MamZmenuPoli = False
        End If
        If CenovaHladina = eCenoveHladiny.Skladová Then
            HodnotaCena = CDec(lCena.GetMemberValue(CenaPole))
        Else
            If String.IsNullOrEmpty(DatumPole) Then Return HodnotaCena
            If SkladNeviazany Then
                DatumPlatCena = CDate(lCena.GetMemberValue(DatumPole & "Neviazana"))
            Else
                DatumPlatCena = CDate(lCena.GetMemberValue(DatumPole))
            End If
            PridavokSCena = String.Empty
            If DatumPlatCena.Date > ZaDatum.Date Then
                lCenaZKarty.Platnost = DajPlatnost(Date.MinValue, DatumPlatCena)
                PridavokSCena = "S"
                ' StaraCena records whether the S column was used. Example: CenaPole "CenaBezDph4"
                ' with a later date and SkladNeviazany reads CenaBezDph4SNeviazana and sets
                ' StaraCena True.
                StaraCena = True
            Else
                lCenaZKarty.Platnost = DajPlatnost(DatumPlatCena, Date.MinValue)
                StaraCena = False
            End If
            If SkladNeviazany Then
                HodnotaCena = CDec(lCena.GetMemberValue(CenaPole & PridavokSCena & "Neviazana"))
            Else
                HodnotaCena = CDec(lCena.GetMemberValue(CenaPole & PridavokSCena))
            End If
        End If
        lCenaZKarty.Oid = lkarta
        lCenaZKarty.CenaCennikova = HodnotaCena
        Return HodnotaCena
    End Function

    ''' <summary>
    ''' Returns Nothing for an unknown Oid. ListCienKatalog must already be created by
    ''' InicializaciaZoznamuCienKatalog, because calling TryGetValue on Nothing throws.
    ''' </summary>
    Private Function DajCenuKatalog(Oid As Guid) As CenyNaKarte2.Cena
        Dim lCena As CenyNaKarte2.Cena = Nothing
        ListCienKatalog.TryGetValue(Oid, lCena)
        Return lCena
    End Function

    ''' <summary>
    ''' Same as DajCenuKatalog, but reads ListCienKarta, which InicializaciaZoznamuCienKarta
    ''' creates.
    ''' </summary>
    Private Function DajCenuKarta(Oid As Guid) As CenyNaKarte2.Cena
        Dim lCena As CenyNaKarte2.Cena = Nothing
        ListCienKarta.TryGetValue(Oid, lCena)
        Return lCena
    End Function

    ''' <summary>
    ''' Resolves the currency from ListMien, without a query. It returns Nothing for a missing price
    ''' list or for a MenaOid that is not in the cache.
    ''' </summary>
    Protected Overrides Function DajMenu(lUow As UnitOfWorkEcoSun, cennik As CenyNaKarte.Cennik) As tMena
        If cennik Is Nothing Then Return Nothing
        Dim lMenaOid As Guid = cennik.MenaOid
        If Not ListMien.ContainsKey(lMenaOid) Then Return Nothing
        Dim lMena As tMena = ListMien(lMenaOid)
        Return lMena
    End Function

    ''' <summary>
    ''' Stores the base result so that PripravPoliaPreCenuCennikovuKarty can reuse it on every
    ''' rebuild.
    ''' </summary>
    Protected Overrides Function VytvorZoznamCennikov(ADE As AplikaciaDataEcosun) As List(Of CenyNaKarte.Cennik)
        ListCennikov = MyBase.VytvorZoznamCennikov(ADE)
        Return ListCennikov
    End Function

    ''' <summary>
    ''' A single query reads the items of every price list; each row copies the owning list's Oid
    ''' and type.
    ''' </summary>
    Private Sub VytvorZoznamPoloziekCennikov(ADE As AplikaciaDataEcosun)
        Using uow As New UnitOfWorkEcoSun(ADE)
            ListPoloziekCennikov = (From c In uow.Query(Of tCennikPolozka)
                          Select New CennikPolozka With {
                .Oid = c.Oid,
                .Cennik = c.Cennik.Oid,
                .Typ = c.Cennik.Typ,
                .Katalog = c.Katalog.Oid,
                .CenaBezDph = c.CenaDph,
                .CenaDph = c.CenaDph
                }).ToList()
        End Using
    End Sub
    ''' <summary>
    ''' Filters the cached items to one catalog. If the full list was never loaded, the catalog
    ''' subset keeps whatever it held before.
    ''' </summary>
    Public Sub VytvorZoznamPoloziekCennikovKatalogu(kat As Guid)
        If ListPoloziekCennikov IsNot Nothing Then
            ListPoloziekCennikovKatalog = (From cennikP In ListPoloziekCennikov Where cennikP.Katalog = kat).ToList
        End If
    End Sub
    ''' <summary>
    ''' Stores the result in ListOrganizaciiCennikov; the selection builder also calls this when it
    ''' gets no organization list, which refreshes the field.
    ''' </summary>
    Protected Overrides Function VytvorZoznamOrganizaciiCennikov(ADE As AplikaciaDataEcosun) As List(Of CenyNaKarte.CennikOrganizacia)
        ListOrganizaciiCennikov = MyBase.VytvorZoznamOrganizaciiCennikov(ADE)
        Return ListOrganizaciiCennikov
    End Function
    ''' <summary>
    ''' Builds the currency dictionary keyed by Oid from one query over all currencies.
    ''' </summary>
    Private Sub VytvorZoznamMien(ADE As AplikaciaDataEcosun, uow As UnitOfWorkEcoSun)
        ListMien = (From m In uow.Query(Of tMena)() Select m).ToDictionary(Function(m) m.Oid, Function(x) x)
    End Sub
#End Region

End Class

' These partial tPol members write a document line's price into its customer's price list, adjust
' a price by excise duty, and block work on a line whose stock card was deleted. Both price-list
' methods open their own UnitOfWorkEcoSun and look up the organization's price list. They then
' either create the list with a first item, add the missing item, or overwrite the stored net
' price. Each change waits for a yes from Info.Yn and is saved by one CommitChanges.
' UpravCenuOSpotrebnuDan rewrites the caller's price through ByRef and sets
' CenaPredSpotrebnouDanou on the line.
Imports System.Xml.Serialization
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public MustInherit Class tPol
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Works in a fresh unit of work, so nothing reaches the database unless a CommitChanges runs;
    ''' leaving the Using block without one discards the work. This variant only considers price
    ''' lists whose Cennik.Mena is null or empty.
    ''' </summary>
    Public Sub ulozCenuDoCennika(novaCena As Decimal)
        Using uowEcoSun As New UnitOfWorkEcoSun(AplikaciaDataEcoSun)


            ' FindObject returns a single link, so if the organization has several currency-less
            ' lists, only one of them is used.
            Dim cennik_organizacia As tCennikOrganizacia = uowEcoSun.FindObject(Of tCennikOrganizacia)(CriteriaOperator.Parse("Organizacia.Oid = ? And IsNullOrEmpty(Cennik.Mena)", DokladFenrevel.Organizacia.Oid))
            If cennik_organizacia Is Nothing Then
                If Info.Yn("Firma nemá cenník, chcete ho založiť a pridať novú kartu?") Then
                    Dim nazov As String = ""
                    Dim cennik_kontrola As tCennik
                    Dim cancel As Boolean
                    Dim znova As Boolean = False
                    Dim isGoodName As Boolean

                    ' The loop runs until the entered name is non-empty and not held by any
                    ' tCennik, or the user cancels. Example: entering an existing name finds
                    ' cennik_kontrola, so isGoodName is False and the dialog reopens. An empty
                    ' name also reopens it, and from the second pass on it shows the "already
                    ' exists" message.
                    Do
                        If znova Then
                            cancel = Not Info.ZadajText("Cenník s daným názvom už existuje", "Zadajte iný názov", nazov, "", False)
                        Else
                            cancel = Not Info.ZadajText("Názov cenníka", "Zadajte názov cenníka", nazov, "", False)
                        End If
                        cennik_kontrola = uowEcoSun.FindObject(Of tCennik)(CriteriaOperator.Parse("Nazov = ?", nazov))
                        ' Set after the first prompt so every later pass uses the "already exists"
                        ' wording.
                        znova = True
                        isGoodName = (cennik_kontrola Is Nothing) AndAlso (nazov.IsNotEmpty())
                    Loop Until isGoodName Or cancel

                    If Not cancel Then
                        ' The link is wired from both sides: it is added to CennikOrganizacie and
                        ' its Cennik property is set.
                        cennik_organizacia = New tCennikOrganizacia(uowEcoSun)
                        Dim cennik As New tCennik(uowEcoSun)
                        cennik.Nazov = nazov
                        cennik.Platnost = tCennik.ePlatnost.Platný
                        cennik.CennikOrganizacie.Add(cennik_organizacia)
                        cennik_organizacia.Cennik = cennik
                        ' The organization and catalog item are fetched again by Oid inside
                        ' uowEcoSun, because XPO does not allow objects from the line's own
                        ' session to be assigned to objects in another session.
                        cennik_organizacia.Organizacia = uowEcoSun.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", DokladFenrevel.Organizacia.Oid))
                        Dim cennik_polozka As New tCennikPolozka(uowEcoSun)
                        cennik_polozka.Katalog = uowEcoSun.FindObject(Of tKatalog)(CriteriaOperator.Parse("Oid = ?", Me.Katalog.Oid))
                        cennik_polozka.Cennik = cennik
                        ' The new item takes its VAT rate from the line's DphSadzba, and its net
                        ' price from novaCena.
                        cennik_polozka.DphSadzba = DphSadzba.Percento
                        cennik_polozka.CenaBezDph = novaCena
                        cennik.CennikPolozky.Add(cennik_polozka)
                        ' A single commit saves the new list, its organization link and its first
                        ' item together.
                        uowEcoSun.CommitChanges()
                    End If
                End If
            Else
                Dim cennikPolozky As XPCollectionSun = cennik_organizacia.Cennik.CennikPolozky
                ' The item is matched by the line's catalog Oid. When no item matches, the card
                ' can be added to the list; otherwise only its price can change.
                Dim cennik_polozka As tCennikPolozka = cennikPolozky.NajdiObjekt(CriteriaOperator.Parse("Katalog.Oid = ?", Me.Katalog.Oid))
                If cennik_polozka Is Nothing Then
                    If Info.Yn("Táto karta sa nenachádza v cenníku, chcete ju pridať?") Then
                        Dim cennikPolozka As New tCennikPolozka(uowEcoSun)
                        cennikPolozka.Katalog = uowEcoSun.FindObject(Of tKatalog)(CriteriaOperator.Parse("Oid = ?", Me.Katalog.Oid))
                        cennikPolozka.Cennik = cennik_organizacia.Cennik
                        cennikPolozka.DphSadzba = DphSadzba.Percento
                        cennikPolozka.CenaBezDph = novaCena
                        cennikPolozky.Add(cennikPolozka)
                        uowEcoSun.CommitChanges()
                    End If
                Else
                    ' An equal price causes no prompt and no commit.
                    If cennik_polozka.CenaBezDph <> novaCena Then
                        If Info.Yn("Uložiť cenu do cenníka?") Then
                            cennik_polozka.CenaBezDph = novaCena
                            uowEcoSun.CommitChanges()
                        End If
                    End If
                End If
            End If

        End Using
    End Sub

    ''' <summary>
    ''' urobí kontroly a ponuky, či uložiť novú cenu z položky dokladu odberateľovi do cenníka organizácie pre kartu, ktorej je cena určená. 
    ''' Bohužiaľ to počíta aj s tým, že v aplikácii Eko je možné mať naplánovo a používať viac cenníkov pre jednu organizáciu rôzny typ-názov a rôznu menu
    ''' To znamená, že môže existovať aj viacej cenníkov pre organizáciu v EUR, aj vo CZK a vo VKČ a pod.
    ''' Takže vznikol cez že ponúka možnosť vložiť kartu do cenníka tej istej-rovnakej meny aká je v akom cenníku
    ''' </summary>
    Public Sub ulozCenuDoCennikaCM(novaCena As Decimal)
        ' Same flow as ulozCenuDoCennika, except that the price list must match the document
        ' currency: the lookup compares Cennik.Mena.KodMeny with DokladFenrevel.Mena.KodMeny.
        Using uowEcoSun As New UnitOfWorkEcoSun(AplikaciaDataEcoSun)


            Dim cennik_organizacia As tCennikOrganizacia = uowEcoSun.FindObject(Of tCennikOrganizacia)(CriteriaOperator.Parse("Organizacia.Oid = ? And Cennik.Mena.KodMeny = ?", DokladFenrevel.Organizacia.Oid, DokladFenrevel.Mena.KodMeny))
            If cennik_organizacia Is Nothing Then
                If Info.Yn("Firma nemá cenník danej meny, chcete ho založiť a pridať novú kartu?") Then
                    Dim nazov As String = ""
                    Dim cennik_kontrola As tCennik
                    Dim cancel As Boolean
                    Dim znova As Boolean = False
                    Dim isGoodName As Boolean

                    Do
                        If znova Then
                            ' Name validation is the same as in the currency-less variant: the
                            ' name must be non-empty and not used by any tCennik, whatever its
                            ' currency.
                            cancel = Not Info.ZadajText("Cenník s daným názvom už existuje", "Zadajte iný názov", nazov, "", False)
                        Else
                            cancel = Not Info.ZadajText("Názov cenníka", "Zadajte názov cenníka", nazov, "", False)
                        End If
                        cennik_kontrola = uowEcoSun.FindObject(Of tCennik)(CriteriaOperator.Parse("Nazov = ?", nazov))
                        znova = True
                        isGoodName = (cennik_kontrola Is Nothing) AndAlso (nazov.IsNotEmpty())
                    Loop Until isGoodName Or cancel

                    If Not cancel Then
                        cennik_organizacia = New tCennikOrganizacia(uowEcoSun)
                        Dim cennik As New tCennik(uowEcoSun)
                        cennik.Nazov = nazov
                        cennik.Platnost = tCennik.ePlatnost.Platný
                        cennik.CennikOrganizacie.Add(cennik_organizacia)
                        cennik_organizacia.Cennik = cennik
                        cennik_organizacia.Organizacia = uowEcoSun.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", DokladFenrevel.Organizacia.Oid))
                        cennik.Mena = uowEcoSun.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny = ?", DokladFenrevel.Mena.KodMeny))
                        Dim cennik_polozka As New tCennikPolozka(uowEcoSun)
                        cennik_polozka.Katalog = uowEcoSun.FindObject(Of tKatalog)(CriteriaOperator.Parse("Oid = ?", Me.Katalog.Oid))
                        cennik_polozka.Cennik = cennik
                        cennik_polozka.DphSadzba = DphSadzba.Percento
                        cennik_polozka.CenaBezDph = novaCena
                        cennik.CennikPolozky.Add(cennik_polozka)
                        uowEcoSun.CommitChanges()
                    End If
                End If
            Else
                Dim cennikPolozky As XPCollectionSun = cennik_organizacia.Cennik.CennikPolozky
                Dim cennik_polozka As tCennikPolozka = cennikPolozky.NajdiObjekt(CriteriaOperator.Parse("Katalog.Oid = ?", Me.Katalog.Oid))
                If cennik_polozka Is Nothing Then
                    If Info.Yn("Táto karta sa nenachádza v cenníku, chcete ju pridať?") Then
                        Dim cennikPolozka As New tCennikPolozka(uowEcoSun)
                        cennikPolozka.Katalog = uowEcoSun.FindObject(Of tKatalog)(CriteriaOperator.Parse("Oid = ?", Me.Katalog.Oid))
                        cennikPolozka.Cennik = cennik_organizacia.Cennik
                        cennikPolozka.DphSadzba = DphSadzba.Percento
                        cennikPolozka.CenaBezDph = novaCena
                        cennikPolozky.Add(cennikPolozka)
                        uowEcoSun.CommitChanges()
                    End If
                Else
                    If cennik_polozka.CenaBezDph <> novaCena Then
                        If Info.Yn("Uložiť cenu do cenníka?") Then
                            cennik_polozka.CenaBezDph = novaCena
                            uowEcoSun.CommitChanges()
                        End If
                    End If
                End If
            End If

        End Using
    End Sub

    ''' <summary>
    ''' Implicit numbering continues from 1, giving CenaDPH = 2, CmCenaBez = 3 and CMCenaDPH = 4.
    ''' </summary>
    Private Enum eAkaCena 'ponechať nastavenia číslovania
        CenaBez = 1
        CenaDPH
        CmCenaBez
        CMCenaDPH
    End Enum

    ''' <summary>
    ''' metóda, ktorá upraví cenu o spotrebnú daň
    ''' </summary>
    ''' <param name="cenaJeVrataneSpotrebnejDane">ak je True tak znamena, že vstupujúca cena uz obsahuje v sebe spotrebnú daň a metóda ju ním vypočíta, ak false ku cene pridá spotrebnu daň</param>
    Public Sub UpravCenuOSpotrebnuDan(ByRef cena As Decimal, ByVal cenaJeVrataneSpotrebnejDane As Boolean)
        ' When the Lanrebex flag is off or the line has no Katalog, neither cena nor
        ' CenaPredSpotrebnouDanou is touched.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Lanrebex _
            AndAlso (Katalog IsNot Nothing) Then
            Dim spotrebna_dan As Decimal
            ' The null-conditional chain yields Nothing when the document or its organization is
            ' missing, and the catalog's duty is then used.
            Dim kat3org = DokladFenrevel?.Organizacia?.Kategoria3
            ' Code and name are upper-cased before the STR_BRILETOR test; a match in either one
            ' sets the duty to zero.
            If kat3org IsNot Nothing AndAlso
               ((kat3org.Kod.IsNotEmpty AndAlso kat3org.Kod.ToUpper.Contains(STR_BRILETOR)) OrElse
                (kat3org.Nazov.IsNotEmpty AndAlso kat3org.Nazov.ToUpper.Contains(STR_BRILETOR))) Then
                spotrebna_dan = 0
            Else
                spotrebna_dan = Katalog.SpotrebnaDan
            End If
            ' Example with cena 12.50 and duty 0.50: when duty is already included,
            ' CenaPredSpotrebnouDanou becomes 12.00 and cena stays 12.50. Otherwise
            ' CenaPredSpotrebnouDanou becomes 12.50 and the caller receives 13.00.
            If cenaJeVrataneSpotrebnejDane Then
                ' hodnota "Cena" sa ponechá bez zmeny, vypočíta sa len spotreba daň a následne "CenaPredSpotrebnouDanou"
                CenaPredSpotrebnouDanou = cena - spotrebna_dan
            Else
                ' "CenaPredSpotrebnouDanou" sa bude rovnať "Cena", následne sa ku "Cene" pripočíta "SpotrebnaDan"
                CenaPredSpotrebnouDanou = cena
                cena = cena + spotrebna_dan
            End If
        End If

    End Sub


    ''' <summary>
    ''' Runs only when the shop document reports removed cards. If DokladFenrevelShop is Nothing,
    ''' the Not expression is Nothing, which If treats as False, so the check still runs.
    ''' </summary>
    Public Sub SkontrolujCiMojaKartaNebolaOdstranena()
        ' obsah upravenej metódy zo starého eco
        If Not DokladFenrevelShop?.BoliKartyOdstranene Then Return
        If SkladKarta IsNot Nothing Then
            ' The Oid is copied to a local so the LINQ predicate compares against a plain value,
            ' not a property of the possibly deleted card.
            Dim kartaOid As Guid = SkladKarta.Oid
            ' The True argument queries in transaction mode, so cards deleted in Uow but not yet
            ' committed already count as missing.
            Dim p = New XPQuery(Of tKarta)(Uow, True)
            If Not p.Where(Function(k) k.Oid = kartaOid).Any() Then
                ' A line that is itself being deleted only drops the reference. A live line stops
                ' the operation with an exception that gives its Oid and Popis.
                If Me.IsDeleted OrElse Me.IsDeleting Then
                    Me.SkladKarta = Nothing
                Else
                    Dim text = String.Format("Nie je možné pokračovať - položka má väzbu na odstránenú kartu. Položka Oid: ""{0}"", položka popis: ""{1}"", karta: <žiadna>", Me.Oid, Me.Popis)
                    Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & text)
                End If
            End If
        End If
        ' koniec obsahu upravenej metódy zo starého eco
    End Sub

End Class

' Keeps a document line's derived data in step: weight, volume and area, discount amounts, and the
' child lines generated for sets, related items and packaging. Prepocet is the hub: after the base
' recalculation it applies the quantity discount and then the goods-customer discount on sales
' documents, and it can re-sum the document. Set and related-item generation create lines of the
' same runtime class as the parent. They attach them to the receipt (tParagon) or to the document
' and end with the shop document's Prepocet. Packaging generation compares the saved MJ with the
' current one to decide whether existing packaging lines are deleted before regenerating, and
' DajDalsiObal continues down the packaging chain. Percentage discounts snapshot the pre-discount
' prices once, while MaZlavy is False, so that a zero percentage can restore them.
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata.Helpers
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.ExtensionsDecimal
Imports DevExpress.Data.Filtering.Exceptions
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Base.ExtensionsGuid
Imports ObneDor.Fw.Data.CisloHelper

Partial Public MustInherit Class tPol
    Inherits XpoEcoSunRocna
    Implements iPoradie
    Implements iPolDPH



    ''' <summary>
    ''' Does nothing without SkladKarta. Without MJPV the catalogue's per-unit values are multiplied
    ''' by a quantity. With MJPV the packaging unit's values are multiplied by Balenie or by the
    ''' plain quantity. The receipt side is taken only when DokladFenrevelShop exists and its
    ''' TpohPrijem is True.
    ''' </summary>
    Public Sub PrepocetHmotnostiObjemu()
        If SkladKarta IsNot Nothing Then
            If MJPV Is Nothing Then
                ' The base quantity is used only when both unit quantities are zero. When
                ' DokladFenrevelShop is Nothing, the issue side is used.
                If Prijem_mj = decimal.Zero AndAlso Vydaj_mj = decimal.Zero AndAlso (Prijem <> decimal.Zero OrElse Vydaj <> decimal.Zero) Then
                    ' Example: catalogue weight 2.5, both unit quantities zero, Vydaj 4 on a
                    ' non-receipt document, so Hmotnost = 10.
                    Hmotnost = SkladKarta.Katalog.Hmotnost * If(If(DokladFenrevelShop?.TpohPrijem, False), Prijem, Vydaj)
                    Objem = SkladKarta.Katalog.Objem * If(If(DokladFenrevelShop?.TpohPrijem, False), Prijem, Vydaj)
                    Plocha = SkladKarta.Katalog.Plocha * If(If(DokladFenrevelShop?.TpohPrijem, False), Prijem, Vydaj)
                Else
                    ' Example: catalogue weight 0.5 and Vydaj_mj 6 on an issue document give
                    ' Hmotnost 3. Volume and area follow the same quantity.
                    Hmotnost = SkladKarta.Katalog.Hmotnost * If(If(DokladFenrevelShop?.TpohPrijem, False), Prijem_mj, Vydaj_mj)
                    Objem = SkladKarta.Katalog.Objem * If(If(DokladFenrevelShop?.TpohPrijem, False), Prijem_mj, Vydaj_mj)
                    Plocha = SkladKarta.Katalog.Plocha * If(If(DokladFenrevelShop?.TpohPrijem, False), Prijem_mj, Vydaj_mj)
                End If
            Else
                ' With a nonzero pack count the totals scale by Balenie, the number of packs, and
                ' not by the quantity.
                If Balenie <> decimal.Zero Then
                    ' When the packaging unit carries no weight, the result falls back to
                    ' catalogue weight times Vydaj_mj. Objem and Plocha have no fallback, so they
                    ' become zero when MJPV has none.
                    Hmotnost = IIf(MJPV.Hmotnost <> decimal.Zero, MJPV.Hmotnost * Balenie, SkladKarta.Katalog.Hmotnost * Vydaj_mj)
                    Objem = MJPV.Objem * Balenie
                    Plocha = MJPV.Plocha * Balenie
                Else
                    Hmotnost = MJPV.Hmotnost * If(If(DokladFenrevelShop?.TpohPrijem, False), Prijem, Vydaj)
                    ' The weight that is kept is MJPV weight times the direction's base quantity.
                    ' When MJPV has no weight it is catalogue weight times Vydaj_mj.
                    Hmotnost = IIf(MJPV.Hmotnost <> decimal.Zero, MJPV.Hmotnost * If(If(DokladFenrevelShop?.TpohPrijem, False), Prijem, Vydaj), SkladKarta.Katalog.Hmotnost * Vydaj_mj)
                    Objem = MJPV.Objem * If(If(DokladFenrevelShop?.TpohPrijem, False), Prijem, Vydaj)
                    Plocha = MJPV.Plocha * If(If(DokladFenrevelShop?.TpohPrijem, False), Prijem, Vydaj)

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rescales discount amounts proportionally when the line quantity changes. The values before
    ''' the change come from GetOldValue. Lines with BlokovanaCena keep their amounts.
    ''' </summary>
    Public Sub VyratajZlavuPriZmeneMnozstva(ByRef HodnotaZlavy As decimal, ByRef CmHodnotaZlavy As decimal)
        If BlokovanaCena Then
            Return
        End If

        ' The old quantity is the old Vydaj plus the old Prijem. Example: discount 6 for an old
        ' quantity of 3 and a new quantity of 5 gives 6 * 5 / 3 = 10.
        If GetOldValue("Vydaj", Nothing) <> 0 Or GetOldValue("Prijem", Nothing) <> 0 Then
            HodnotaZlavy = HodnotaZlavy * (Prijem + Vydaj) / (GetOldValue("Vydaj", Nothing) + GetOldValue("Prijem", Nothing))
            CmHodnotaZlavy = CmHodnotaZlavy * (Prijem + Vydaj) / (GetOldValue("Vydaj", Nothing) + GetOldValue("Prijem", Nothing))
        Else
            ' With no old quantity, the incoming amounts are treated as per-unit values and
            ' multiplied by the new quantity. Example: 2 per unit at quantity 5 gives 10.
            HodnotaZlavy = HodnotaZlavy * (Prijem + Vydaj)
            CmHodnotaZlavy = CmHodnotaZlavy * (Prijem + Vydaj)
        End If
    End Sub

    ''' <summary>
    ''' Discounts the unit price stored in the field whose name DokladFenrevelShop.AktualnaCenaPol
    ''' gives, read and written through GetMemberValue and SetMemberValue. It returns the line's
    ''' total discount through the ByRef parameters. A zero percentage restores the saved prices and
    ''' returns zero amounts.
    ''' </summary>
    Public Sub VyratajZlavuNaPolozke(ByVal PercZlavy As Decimal, ByRef HodnotaZlavy As decimal, ByRef CmHodnotaZlavy As Decimal)
        If BlokovanaCena Then
            Return
        End If

        Dim NovaCena As Decimal
        Dim PovodnaCenaNaPrepocet As Decimal = 0

        ' Because the field name comes from the shop document, the same code discounts whichever
        ' price column the document marks as current.
        Dim aktualnaCenaPol As String = DokladFenrevelShop.AktualnaCenaPol
        Dim PovodnaCena As Decimal = GetMemberValue(aktualnaCenaPol)


        If PercZlavy <> decimal.Zero Then
            'Ak karta nema zlavy je potrebne osetrit Paragon polozku
            'Ak ma karta zapnute neuplatnovat zlavy tak zlavy neuplatnujem

            If Me.SkladKarta?.Katalog IsNot Nothing Then
                ' Cards flagged NieZlavy get no discount on sales documents. The only exception is
                ' receipt lines (tParagonPol) when the shop computer setting allows it. The early
                ' Return leaves the ByRef amounts unchanged.
                If Me.SkladKarta.Katalog.NieZlavy AndAlso DokladFenrevelShop.TpohPredaj Then
                    If TypeOf Me Is tParagonPol AndAlso AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy Then
                        '--- plati je 
                    Else
                        'nema byt zlava!
                        Return
                    End If

                End If

            End If

            ' This is the line total before this discount: the current unit price times the
            ' quantity (Vydaj + Prijem).
            Dim PovodnaCenaSoZlavou As Decimal = PovodnaCena * (Vydaj + Prijem)

            ' The new unit price comes from PrepoctyOasis.VypocitajZlavuNaCene with 6 as its last
            ' argument. The discount is the difference of the two line totals. Example: price 10,
            ' quantity 2 and a returned price of 8.5 give totals 20 and 17, so the discount is 3.
            NovaCena = PrepoctyOasis.VypocitajZlavuNaCene(PovodnaCena, PercZlavy, 6)
            PovodnaCenaNaPrepocet = NovaCena * (Vydaj + Prijem)

            ' The snapshot is taken only on the first discount, so the originals survive repeated
            ' calls. A later call discounts the current, already discounted price.
            If Me.MaZlavy = False Then
                'pred prvym zadanim zlavy treba ulozit povodne ceny pre ich resetovanie
                Me.CmCenaDphPredZlP = Me.CmCenaDph
                Me.CmCenaBezDphPredZlP = Me.CmCenaBezDph
                Me.CenaDphPredZlP = Me.CenaDph
                Me.CenaBezDphPredZlP = Me.CenaBezDph
            End If

            ' The write comes after the snapshot, so the PredZlP fields hold undiscounted prices.
            SetMemberValue(aktualnaCenaPol, NovaCena)

            Me.MaZlavy = True
            ' The amounts are zeroed first. Below, the discount is computed in the currency prices
            ' are entered in, and the other currency is converted with the document's Kurz.
            HodnotaZlavy = decimal.Zero
            CmHodnotaZlavy = decimal.Zero

            If DokladFenrevelShop.CudziaMena Then
                ' When entering in the foreign currency, the line difference is the foreign amount
                ' and the home amount is derived from it. Otherwise the home amount is primary.
                If ZadavatVCudzejMene() Then
                    CmHodnotaZlavy = PovodnaCenaSoZlavou - PovodnaCenaNaPrepocet
                    HodnotaZlavy = PrepoctyOasis.DajCenuZoZahranicnej(CmHodnotaZlavy, DokladFenrevelShop.Kurz, eZaokruhlenie.Predvolene)
                Else
                    HodnotaZlavy = PovodnaCenaSoZlavou - PovodnaCenaNaPrepocet
                    CmHodnotaZlavy = PrepoctyOasis.DajCenuZTuzemskej(HodnotaZlavy, DokladFenrevelShop.Kurz, eZaokruhlenie.Predvolene)
                End If
            Else
                ' In a home-currency document the foreign amount stays zero.
                HodnotaZlavy = PovodnaCenaSoZlavou - PovodnaCenaNaPrepocet
            End If
        Else
            'Ak v dialograch dam percZlavy na nula je potrebne resetnut vsetky zlavy a vratit povodne ceny
            Me.CenaDph = Me.CenaDphPredZlP
            Me.CenaBezDph = Me.CenaBezDphPredZlP
            Me.CmCenaDph = Me.CmCenaDphPredZlP
            Me.CmCenaBezDph = Me.CmCenaBezDphPredZlP


            ' Clearing MaZlavy lets the next nonzero discount take a fresh snapshot of the
            ' restored prices.
            Me.MaZlavy = False
            HodnotaZlavy = decimal.Zero
            CmHodnotaZlavy = decimal.Zero
        End If
    End Sub

    ''' <summary>
    ''' Sluzi na zrusenie vsetkych zliav ak je nastaveny parameter False tak sa nebude robit prepocetDokladu
    ''' </summary>
    ''' <param name="PrepocetDokladu"></param>
    ''' <remarks></remarks>
    Public Sub ZrusVsetkyNaPolozke(Optional ByVal PrepocetDokladu As Boolean = True)
        ' Clears the flag and all three discount families (individual, goods-customer, quantity)
        ' in percentage, home and foreign amounts, plus TovarKategoriaZlava. Prices themselves are
        ' not touched here.
        Me.MaZlavy = False
        Me.ZlavaIndividPercento = decimal.Zero
        Me.ZlavaIndivid = decimal.Zero
        Me.CmZlavaIndivid = decimal.Zero

        Me.ZlavaTovarOdberPercento = decimal.Zero
        Me.ZlavaTovarOdber = decimal.Zero
        Me.CmZlavaTovarOdber = decimal.Zero

        Me.ZlavaMnozstevnaPercento = decimal.Zero
        Me.ZlavaMnozstevna = decimal.Zero
        Me.CmZlavaMnozstevna = decimal.Zero
        Me.TovarKategoriaZlava = False

        ' With False the document totals are not recalculated by this call.
        If PrepocetDokladu Then
            DokladFenrevel.Prepocet()
        End If
    End Sub

    ''' <summary>
    ''' The base recalculation always runs. The discount and summing logic runs only outside loading
    ''' and saving, with a document present and application logic not switched off on the unit of
    ''' work.
    ''' </summary>
    Public Overrides Sub Prepocet()
        MyBase.Prepocet()
        If Not Me.IsLoading And Not Me.IsSaving And DokladFenrevel IsNot Nothing And Not Me.Uow.AplikacnaLogikaVypnuta Then

            ' Automatic discounts apply only on sales documents, only when neither the document
            ' discount nor the line price is blocked, and only when SpolocneAppData.Toth is False.
            If Me.DokladFenrevel.TpohPredaj Then
                If Not Me.DokladFenrevel.BlokovanaZlava And Not Me.BlokovanaCena Then
                    'zde to muže ovlivnit blokovane ceny a pod.
                    If Not Me.oAplikaciaData.SpolocneAppData.Toth Then

                        ' The quantity discount is applied before the goods-customer discount.
                        UplatniMnozstevnuZlavu()
                        UplatniTovarOdberatelZlavu()

                    End If
                End If
            End If

            ' Re-summing the whole document is optional and controlled by
            ' DokladFenrevelSumcenPriPrepocte.
            If Me.DokladFenrevelSumcenPriPrepocte Then
                Me.DokladFenrevel.Sumcen(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs an organisation on the document and the discount helper. The helper both decides
    ''' eligibility and applies the discount to this line.
    ''' </summary>
    Private Sub UplatniTovarOdberatelZlavu()
        If Me.DokladFenrevel.Organizacia IsNot Nothing Then
            If Me.oZlavyHelperDataOasis IsNot Nothing Then
                If Me.oZlavyHelperDataOasis.JeTovarovoOdberatelskaPolozkovaZlava(Me) Then
                    Me.oZlavyHelperDataOasis.UrobZlavuTovarOdber(Me, String.Empty, Nothing)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs the helper and a MnozstevnaPolozkovaZlava on the line before the helper checks and
    ''' applies the quantity discount.
    ''' </summary>
    Private Sub UplatniMnozstevnuZlavu()
        If Me.oZlavyHelperDataOasis IsNot Nothing Then
            If Me.MnozstevnaPolozkovaZlava IsNot Nothing Then
                If Me.oZlavyHelperDataOasis.JeMnozstevnaPolozkovaZlava(Me) Then
                    Me.oZlavyHelperDataOasis.UrobZlavuMnozsPolozkovu(Me, String.Empty)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Generates related lines only when the card is flagged ObsahujeSuvisiace and has components.
    ''' Otherwise it returns True, as for success.
    ''' </summary>
    Public Function GenerujSuvisiace() As Boolean
        If SkladKarta.ObsahujeSuvisiace AndAlso SkladKarta.Komponenty.Count > 0 Then
            Return GenerujSuvisiacu(Me)
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' A non-stock card of type Sada with components, or a stock card flagged
    ''' NaCpKalkulovatAkoSadu, is expanded into components. Any other card returns True without
    ''' changes.
    ''' </summary>
    Public Function GenerujSady() As Boolean
        If TypeOf SkladKarta Is tKartaNeskladova AndAlso SkladKarta.Typ = eTypKarty.Sada And SkladKarta.Komponenty.Count > 0 Then
            TxtChybajuObaly = String.Empty
            Return GenerujSadu(Me)
        ElseIf TypeOf SkladKarta Is tKartaSkladova AndAlso (CType(SkladKarta, tKartaSkladova)).NaCpKalkulovatAkoSadu Then
            Return GenerujSadu(Me)
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Takes the first existing line for the given card out of the list, matching by card Oid, and
    ''' returns Nothing when there is none. Removing it keeps a reused line out of the later
    ''' deletion of leftovers, and two components with the same card cannot claim the same line.
    ''' </summary>
    Private Function DajNulovanuPolozku(ByVal list As List(Of tPol), ByVal lkarta As tKarta) As tPol
        Dim result As tPol = Nothing
        If list.Count > 0 Then
            For Each polVBalici As tPol In list
                If polVBalici.SkladKarta.Oid = lkarta.Oid Then
                    result = polVBalici
                    list.Remove(result)
                    Exit For
                End If
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' Called on a component line: finds the set line whose Oid equals this line's VyrobokOid and
    ''' rebuilds that set.
    ''' </summary>
    Public Function GenerujSadu() As Boolean
        For Each itemPol As tPol In DokladFenrevel.PolozkyBase
            If itemPol.Oid = VyrobokOid Then
                GenerujSadu(itemPol)
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Rebuilds the component lines of set lPolozka. Existing component lines (including those
    ''' marked deleted) are reused per card and missing ones are created. Each component is priced,
    ''' the prices are split between set and components according to VypocetCenySady, the document
    ''' is recalculated, and existing lines that were not reused are deleted.
    ''' </summary>
    Private Function GenerujSadu(lPolozka As tPol) As Boolean
        Dim PolozkyPreSady As New List(Of tPol)
        Dim PolozkyVBalici As New List(Of tPol)

        ' The set needs an Oid first, because components point to it through VyrobokOid.
        If Guid.Empty.Equals(lPolozka.Oid) Then
            lPolozka.Oid = Guid.NewGuid()
        End If


        'nacitam polozky z bali
        Dim oPolozky As ObneDor.Fw.Data.XPCollectionSun = Nothing

        ' Lines come from the document when there is one, otherwise from the receipt's Polozky.
        If DokladFenrevel IsNot Nothing Then
            oPolozky = DokladFenrevel.PolozkyBase
        ElseIf TypeOf DokladFenrevelShop Is tParagon Then
            oPolozky = (CType(DokladFenrevelShop, tParagon)).Polozky
        End If

        ' The existing components of this set are lines whose VyrobokOid is the set's Oid and that
        ' are marked KomponentSady or KomponentSadyVymazany.
        For Each itemPolozka As tPol In oPolozky
            If itemPolozka.VyrobokOid = lPolozka.Oid And (itemPolozka.CharakterPolozky = eCharakterPolozky.KomponentSady Or itemPolozka.CharakterPolozky = eCharakterPolozky.KomponentSadyVymazany) Then
                PolozkyVBalici.Add(itemPolozka)
            End If
        Next

        Dim Listrodicov As Dictionary(Of Guid, String) = New Dictionary(Of System.Guid, String)
        Dim komponentCenaBezDph As Decimal = 0
        Dim vyrobokCenaDph As Decimal
        Dim vyrobokCenaBezDph As Decimal

        lPolozka.CharakterPolozky = eCharakterPolozky.Sada ' Pre subsumy a prepocty 
        Listrodicov.Clear()
        ' Listrodicov holds the cards on the current nesting path, starting with the set's own
        ' card. dajCenuZPodkomponent skips a card already on the path, which stops recursion
        ' through cyclic component structures.
        Listrodicov.Add(lPolozka.SkladKarta.Oid, lPolozka.SkladKarta.KatalogCisloNazov)

        For Each komponentar As tKomponentar In lPolozka.SkladKarta.Komponenty
            Dim oNovaPolozkaPrezentacie As tPol

            ' Reuses this card's existing line, or creates a new line of the set line's runtime
            ' class in the same session.
            oNovaPolozkaPrezentacie = DajNulovanuPolozku(PolozkyVBalici, komponentar.Komponent)

            If oNovaPolozkaPrezentacie Is Nothing Then
                oNovaPolozkaPrezentacie = CType(Activator.CreateInstance(lPolozka.ClassInfo.ClassType, Session), tPol)
            End If
            ' Reset for each component, so a branch below that sets no price leaves zero rather
            ' than the previous component's price.
            komponentCenaBezDph = 0
            ' Receipt lines attach through Paragon, others through SetDokladFenrevel. The cast
            ' requires the line class to be tParagonPol whenever the shop document is a tParagon.
            If TypeOf (DokladFenrevelShop) Is tParagon Then
                CType(oNovaPolozkaPrezentacie, tParagonPol).Paragon = DokladFenrevelShop
            Else
                oNovaPolozkaPrezentacie.SetDokladFenrevel(DokladFenrevel)
            End If
            oNovaPolozkaPrezentacie.SkladKarta = komponentar.Komponent
            oNovaPolozkaPrezentacie.MJ = oNovaPolozkaPrezentacie.SkladKarta.Katalog.MJ
            If TypeOf (DokladFenrevelShop) Is tParagon Then
                CType(oNovaPolozkaPrezentacie, tParagonPol).NazovPolozky = oNovaPolozkaPrezentacie.SkladKarta.Katalog.Nazov
                CType(oNovaPolozkaPrezentacie, tParagonPol).CisloPolozky = oNovaPolozkaPrezentacie.SkladKarta.Katalog.Cislo
            Else
                oNovaPolozkaPrezentacie.Nazov = oNovaPolozkaPrezentacie.SkladKarta.Katalog.NazovAleboVariantNazov
                oNovaPolozkaPrezentacie.Cislo = oNovaPolozkaPrezentacie.SkladKarta.Katalog.Cislo
            End If

            oNovaPolozkaPrezentacie.VyrobokOid = lPolozka.Oid

            ' A component the user removed keeps zero quantity. Others get their per-set quantity
            ' times the set's Vydaj, or the fixed quantity. Example: 2 per set and set Vydaj 3
            ' give 6, but 2 when FixneMnozstvo is set.
            If oNovaPolozkaPrezentacie.CharakterPolozky = eCharakterPolozky.KomponentSadyVymazany Then
                oNovaPolozkaPrezentacie.Vydaj = 0
                oNovaPolozkaPrezentacie.Vydaj_mj = 0
            Else
                oNovaPolozkaPrezentacie.CharakterPolozky = eCharakterPolozky.KomponentSady
                oNovaPolozkaPrezentacie.Vydaj = komponentar.Mnozstvo * lPolozka.Vydaj
                If komponentar.FixneMnozstvo Then
                    oNovaPolozkaPrezentacie.Vydaj = komponentar.Mnozstvo
                End If
                oNovaPolozkaPrezentacie.Vydaj_mj = oNovaPolozkaPrezentacie.Vydaj
            End If
            ' A calculated price on a product or set card that has its own components is summed
            ' recursively from its subcomponents.
            If komponentar.AkaCena = eCenaKomponentu.Kalkulačná AndAlso (komponentar.Komponent.Typ = eTypKarty.Výrobok Or komponentar.Komponent.Typ = eTypKarty.Sada) And komponentar.Komponent.Komponenty.Count > 0 Then
                komponentCenaBezDph = 0
                dajCenuZPodkomponent(komponentar.Komponent, Listrodicov, komponentCenaBezDph)
            Else
                ' Fixed price, or zero for a calculated price without subcomponents. Otherwise
                ' AkaCena is used as the price level on CenyNaKarte, together with the component's
                ' warehouse flag, before PlatnaCena is read.
                If komponentar.AkaCena = eCenaKomponentu.Pevná Then
                    komponentCenaBezDph = komponentar.CenaPevna
                ElseIf komponentar.AkaCena = eCenaKomponentu.Kalkulačná Then
                    komponentCenaBezDph = 0
                ElseIf oNovaPolozkaPrezentacie?.DokladFenrevelShop?.CenyNaKarte IsNot Nothing Then
                    oNovaPolozkaPrezentacie.DokladFenrevelShop.CenyNaKarte.SkladNeviazany = komponentar.Komponent.Sklad.Neviazany
                    oNovaPolozkaPrezentacie.DokladFenrevelShop.CenyNaKarte.CenovaHladina = CType(komponentar.AkaCena, eCenoveHladiny)
                    komponentCenaBezDph = komponentar.Komponent?.PlatnaCena
                End If

                ' The surcharge percentage applies only on this non-recursive path. Example: 40
                ' with 10 % gives 44.
                If komponentar.Prirazka <> decimal.Zero Then
                    komponentCenaBezDph = komponentCenaBezDph + ((komponentCenaBezDph * komponentar.Prirazka) / 100)
                End If
            End If

            If lPolozka.SkladKarta.VypocetCenySady = eVypocetCenySady.CenaZKomponent Then
                oNovaPolozkaPrezentacie.Nezaokruhlovat = True
            End If
            ' The same amount goes into CenaBezDph when the component is priced from below and
            ' into CenaDph otherwise.
            If VypocetCenyKomponentuZdola(komponentar, oNovaPolozkaPrezentacie) Then
                oNovaPolozkaPrezentacie.CenaBezDph = komponentCenaBezDph
            Else
                oNovaPolozkaPrezentacie.CenaDph = komponentCenaBezDph
            End If
            ' Removed components add nothing. The others add price times komponentar.Mnozstvo, the
            ' per-set quantity, giving one set's price. Example: 5 × 2 plus 3 × 1 gives 13.
            If oNovaPolozkaPrezentacie.CharakterPolozky = eCharakterPolozky.KomponentSadyVymazany Then

            Else
                vyrobokCenaDph = vyrobokCenaDph + (oNovaPolozkaPrezentacie.CenaDph * komponentar.Mnozstvo)
                vyrobokCenaBezDph = vyrobokCenaBezDph + (oNovaPolozkaPrezentacie.CenaBezDph * komponentar.Mnozstvo)
            End If


            ' New and reused lines are added to the collection, and PolozkyPreSady keeps them for
            ' the price split below.
            If TypeOf (DokladFenrevelShop) Is tParagon Then
                CType(DokladFenrevelShop, tParagon).Polozky.Add(oNovaPolozkaPrezentacie)
            Else
                DokladFenrevel.PolozkyBase.Add(oNovaPolozkaPrezentacie)

            End If
            PolozkyPreSady.Add(oNovaPolozkaPrezentacie)
        Next

        Listrodicov.Clear()
        ''''''''''''''''''kalkulacie, orientovali na komponenty alebo priamo na Obalku 
        If lPolozka.SkladKarta.VypocetCenySady = eVypocetCenySady.CenaZKomponent Then
            ' With CenaZKomponent the set takes the summed component prices. Each component moves
            ' its price into the VSade fields and its own price is zeroed, so the amount counts
            ' once.
            lPolozka.CenaBezDph = vyrobokCenaBezDph
            lPolozka.CenaDph = vyrobokCenaDph
            For Each item As tPol In PolozkyPreSady
                item.CenaDphVSade = item.CenaDph
                item.CenaBezDphVSade = item.CenaBezDph
                item.CenaDph = decimal.Zero
                item.CenaBezDph = decimal.Zero
            Next
        ElseIf lPolozka.SkladKarta.VypocetCenySady = eVypocetCenySady.CenyNaKomponentoch Then
            ' With CenyNaKomponentoch the set is priced zero, components keep their own prices,
            ' and the VSade fields are cleared.
            lPolozka.CenaBezDph = decimal.Zero
            lPolozka.CenaDph = decimal.Zero
            For Each item As tPol In PolozkyPreSady
                item.CenaDphVSade = decimal.Zero
                item.CenaBezDphVSade = decimal.Zero
            Next

        ElseIf lPolozka.SkladKarta.VypocetCenySady = eVypocetCenySady.CenaNaKarte Then

            ' ak ide  etape vrp ako sada a ide cennikom kalkulovania zo sady, tak sa da zo sady
            If If(TypeOf lPolozka.DokladFenrevel Is tDokladCP, lPolozka.DokladFenrevel?.Typ?.CPvlastna, False) AndAlso CType(lPolozka.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu Then
                ''treba ziskat takuto polozku uz nie len jednu ale sumu vsetkych
                For Each item As tPol In PolozkyPreSady
                    ' For an own-type CP document with NaCpKalkulovatAkoSadu, the components move
                    ' their prices into the VSade fields. The set's net price becomes the sum of
                    ' CenaBezDph over all tPolCPCD lines on the document. The If guard gives False
                    ' for other document types.
                    item.CenaDphVSade = item.CenaDph
                    item.CenaBezDphVSade = item.CenaBezDph
                    item.CenaDph = decimal.Zero
                    item.CenaBezDph = decimal.Zero
                Next
                lPolozka.CenaBezDph = CType(lPolozka.DokladFenrevel, tDokladCP).Polozky.OfType(Of tPolCPCD).Sum(Function(e) e.CenaBezDph)
            Else
                ' Otherwise the set keeps its card price, which is split over the components in
                ' proportion to their computed prices. When the component total is zero, each
                ' component gets the whole set price.
                Dim sucetCenaDphVSade As Decimal
                Dim sucetCenaBezDphVSade As Decimal
                For Each item As tPol In PolozkyPreSady

                    If vyrobokCenaDph = decimal.Zero Then
                        item.CenaDphVSade = lPolozka.CenaDph
                        item.CenaBezDphVSade = lPolozka.CenaBezDph
                    Else
                        ' Example: set price 100, component total 80, component price 20 gives 100
                        ' / 80 × 20 = 25.
                        item.CenaDphVSade = (lPolozka.CenaDph / vyrobokCenaDph) * item.CenaDph
                        item.CenaBezDphVSade = (lPolozka.CenaBezDph / vyrobokCenaBezDph) * item.CenaBezDph
                    End If

                    sucetCenaDphVSade += item.CenaDphVSade
                    sucetCenaBezDphVSade += item.CenaBezDphVSade

                    item.CenaDph = decimal.Zero
                    item.CenaBezDph = decimal.Zero
                Next
            End If
        End If

        ' The shop document is recalculated first. Then PolozkyVBalici holds only the old
        ' component lines whose card matched no component, and they are deleted in the unit of
        ' work.
        lPolozka.DokladFenrevelShop.Prepocet()
        If PolozkyVBalici.Count > 0 Then
            Uow.Delete(PolozkyVBalici)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Creates a new line for each component on every call, without reuse. Each line has the
    ''' parent's runtime class and is attached like the set components. The quantity goes to the
    ''' issue or receipt side by TpohVydaj, and the price is the component's PlatnaCena.
    ''' </summary>
    Private Function GenerujSuvisiacu(ByVal pPolozka As tPol) As Boolean
        If pPolozka.Oid.IsEmpty Then
            pPolozka.Oid = Guid.NewGuid()
        End If

        For Each komponentar As tKomponentar In pPolozka.SkladKarta.Komponenty
            Dim obj = CType(Activator.CreateInstance(pPolozka.ClassInfo.ClassType, Session), tPol)
            If TypeOf (DokladFenrevelShop) Is tParagon Then
                CType(obj, tParagonPol).Paragon = DokladFenrevelShop
            Else
                obj.SetDokladFenrevel(DokladFenrevel)
            End If

            obj.SkladKarta = komponentar.Komponent
            obj.MJ = obj.SkladKarta.Katalog.MJ

            If DokladFenrevelShop.TpohVydaj Then
                obj.Vydaj = komponentar.Mnozstvo * pPolozka.Vydaj
                If komponentar.FixneMnozstvo Then
                    obj.Vydaj = komponentar.Mnozstvo
                End If
                obj.Vydaj_mj = obj.Vydaj
            Else
                ' Example: 3 per item and a parent Prijem of 2 give 6, or 3 when FixneMnozstvo is
                ' set.
                obj.Prijem = komponentar.Mnozstvo * pPolozka.Prijem
                If komponentar.FixneMnozstvo Then
                    obj.Prijem = komponentar.Mnozstvo
                End If
                obj.Prijem_mj = obj.Prijem
            End If

            If TypeOf (DokladFenrevelShop) Is tParagon Then
                CType(obj, tParagonPol).NazovPolozky = obj.SkladKarta.Katalog.Nazov
                CType(obj, tParagonPol).CisloPolozky = obj.SkladKarta.Katalog.Cislo
            Else
                obj.Nazov = obj.SkladKarta.Katalog.NazovAleboVariantNazov
                obj.Cislo = obj.SkladKarta.Katalog.Cislo
            End If

            ' The shop document's CenyNaKarte is set to the component's warehouse flag and the
            ' parent line's price level immediately before PlatnaCena is read.
            obj.DokladFenrevelShop.CenyNaKarte.SkladNeviazany = komponentar.Komponent.Sklad.Neviazany

            obj.DokladFenrevelShop.CenyNaKarte.CenovaHladina = CType(pPolozka.CenovaHladina, eCenoveHladiny)
            ' CenaVypocet decides whether PlatnaCena is written as the gross or the net price.
            If obj.DokladFenrevelShop.CenyNaKarte.CenaVypocet = eDphVypocet.Zhora Then
                obj.CenaDph = komponentar.Komponent.PlatnaCena
            Else
                obj.CenaBezDph = komponentar.Komponent.PlatnaCena
            End If
        Next

        DokladFenrevelShop.Prepocet()

        Return True
    End Function


    ''' <summary>
    ''' Zistuje či cena bude vypocitavana zhora alebo zdola
    ''' </summary>
    ''' <param name="itemKoponenta"></param>
    ''' <param name="EditSadaPolozka"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function VypocetCenyKomponentuZdola(ByVal itemKoponenta As tKomponentar, ByVal EditSadaPolozka As tPol) As Boolean
        ' Calculated, fixed and stock prices count as net prices. For other kinds the CenaVypocet
        ' decides. When CenyNaKarte is Nothing the comparison yields Nothing, which If treats as
        ' False, so the amount goes to CenaDph.
        If itemKoponenta.AkaCena = eCenaKomponentu.Kalkulačná Or itemKoponenta.AkaCena = eCenaKomponentu.Pevná Or itemKoponenta.AkaCena = eCenaKomponentu.Skladová Then
            Return True
        Else
            Return If(EditSadaPolozka.DokladFenrevelShop.CenyNaKarte?.CenaVypocet <> eDphVypocet.Zhora, True, False)
        End If
    End Function

    ''' <summary>
    ''' Adds to lCenaBezDph each subcomponent's price times its quantity, recursing into calculated
    ''' products and sets. A card already in listRodicov adds nothing. It is removed on exit, so the
    ''' same card can still appear in sibling branches. Example: 4 × 3 plus 2 × 5 adds 22.
    ''' </summary>
    Private Sub dajCenuZPodkomponent(ByVal komponent As tKarta, ByVal listRodicov As Dictionary(Of Guid, String), ByRef lCenaBezDph As Decimal)
        If listRodicov.ContainsKey(komponent.Oid) = False Then
            Dim subKomponentCenaBezDph As Decimal = decimal.Zero
            listRodicov.Add(komponent.Oid, komponent.KatalogCisloNazov)
            For Each itemKomponentar As tKomponentar In komponent.Komponenty
                If itemKomponentar.Komponent IsNot Nothing Then
                    If itemKomponentar.AkaCena = eCenaKomponentu.Kalkulačná AndAlso (itemKomponentar.Komponent.Typ = eTypKarty.Výrobok Or itemKomponentar.Komponent.Typ = eTypKarty.Sada) And itemKomponentar.Komponent.Komponenty.Count > 0 Then
                        subKomponentCenaBezDph = 0
                        dajCenuZPodkomponent(itemKomponentar.Komponent, listRodicov, subKomponentCenaBezDph)
                    Else
                        ' The price level is set on DokladFenrevel's CenyNaKarte before PlatnaCena
                        ' is read. No surcharge applies at this depth.
                        DokladFenrevel.CenyNaKarte.CenovaHladina = CType(itemKomponentar.AkaCena, eCenoveHladiny)
                        If itemKomponentar.AkaCena = eCenaKomponentu.Pevná Then
                            subKomponentCenaBezDph = itemKomponentar.CenaPevna
                        Else
                            subKomponentCenaBezDph = itemKomponentar.Komponent?.PlatnaCena
                        End If
                    End If
                    ' A nested result is the price of one subcomponent unit, so it is multiplied
                    ' by that subcomponent's quantity like a direct price.
                    lCenaBezDph += (subKomponentCenaBezDph * itemKomponentar.Mnozstvo)
                End If
            Next
            listRodicov.Remove(komponent.Oid)
        End If
    End Sub

    ''' <summary>
    ''' Compares the saved MJ with the current one. zmenaZoZakladnejMJ is True only for a switch
    ''' from the catalogue base unit to a packaging unit that references it. That needs an issue VE
    ''' or receipt PE document, a positive Balenie, an MJPV with Obal, an unchanged card and no
    ''' saved ObalPolozka.
    ''' </summary>
    Public Function GenerujObaly() As Boolean
        TxtChybajuObaly = string.Empty
        Dim lastValueMJ As Object = GetSavedProperty("MJ")
        Dim zmenaZoZakladnejMJ As Boolean

        If lastValueMJ IsNot MJ AndAlso lastValueMJ IsNot Nothing Then
            If lastValueMJ Is Katalog?.MJ Then
                If ((TypeOf (DokladFenrevel) Is tDokladVE AndAlso DokladFenrevel.TpohVydaj) OrElse (TypeOf (DokladFenrevel) Is tDokladPE AndAlso DokladFenrevel.TpohPrijem)) _
                    AndAlso Balenie > decimal.Zero AndAlso MJPVJeBalenie AndAlso MJPV.Obal IsNot Nothing AndAlso MJPV.MJ Is MJ AndAlso MJPV.ReferencnaMJ Is lastValueMJ AndAlso GetSavedProperty("SkladKarta") Is SkladKarta Then
                    zmenaZoZakladnejMJ = GetSavedProperty("ObalPolozka") Is Nothing
                Else
                    zmenaZoZakladnejMJ = False
                End If
            End If
        End If

        ' Any other change of unit deletes all packaging lines before they are regenerated.
        If lastValueMJ IsNot MJ AndAlso Not zmenaZoZakladnejMJ Then
            VymazVsetkyObaly(Me)
        End If

        ' Balenie goes to the document's direction. Example: on a receipt document with Balenie 5
        ' the packaging gets Prijem 5 and Vydaj 0.
        Return GenerujObalPolozku(Me, MJPV, If(DokladFenrevel.TpohPrijem, Balenie, decimal.Zero), If(DokladFenrevel.TpohVydaj, Balenie, decimal.Zero), zmenaZoZakladnejMJ)
    End Function

    ''' <summary>
    ''' Finds the packaging card for MJPV.Obal in the line's warehouse and fills the packaging line,
    ''' then continues the chain through DajDalsiObal. A missing card records a message in
    ''' TxtChybajuObaly and returns False.
    ''' </summary>
    Private Function GenerujObalPolozku(ByVal lPolozka As tPol, lMJPV As tMjPV, ByVal lPrijem As Decimal, ByVal lVydaj As Decimal, Optional ByVal zmenaZoZakladnejMJ As Boolean = False) As Boolean
        Dim KartaObal As tKartaObal
        Dim KartaObalPol As tPol

        GenerujObalPolozku = True

        If lMJPV IsNot Nothing AndAlso lMJPV.Obal IsNot Nothing Then
            KartaObal = Uow.FindObject(Of tKartaObal)(CriteriaOperator.Parse("Sklad=? and Katalog=?",
                                                                              lPolozka.SkladKarta.Sklad, lMJPV.Obal))

            If KartaObal Is Nothing Then
                ' On a base-unit switch, existing packaging lines are deleted even when the
                ' packaging card is missing.
                If zmenaZoZakladnejMJ AndAlso ObalPolozkaBase IsNot Nothing Then
                    VymazVsetkyObaly(Me)
                End If
                Dim msg As String = String.Format("Na sklade ""{0}"" chýba obal ""{1}""", lPolozka.SkladKarta.Sklad.CisloNazov, lMJPV.Obal.CisloNazov)
                TxtChybajuObaly = If(TxtChybajuObaly.IsEmpty, msg, vbCrLf & msg)
                Return False
            Else
                ' On a base-unit switch, a packaging line pointing to another card is deleted, and
                ' a fresh one is assigned when none remains.
                If zmenaZoZakladnejMJ Then
                    'ak sa zmenila zakladna MJ, tak musime cely obal vymazat a znovu vygenerovat  nove mnozstvo obalu
                    If ObalPolozkaBase IsNot Nothing AndAlso ObalPolozkaBase.SkladKarta IsNot KartaObal Then
                        VymazVsetkyObaly(Me)
                    End If
                    If ObalPolozkaBase Is Nothing Then
                        PriradJednoznacnyObal(KartaObal, lMJPV, Nothing)
                    End If
                Else
                    ' Only for this line itself, and only when it has no packaging line yet, does
                    ' PriradObalPriZmenePoctuBaleni create one.
                    If lPolozka Is Me Then
                        If ObalPolozkaBase Is Nothing Then
                            'prirad obal napr. ked je zmenene mnozstvo vo VE kde sa automaticky generuje naplnovaci obal
                            PriradObalPriZmenePoctuBaleni(KartaObal, lMJPV)
                        End If
                    End If
                End If
                ' Gets the packaging line for this card, then sets its document, card, base unit,
                ' quantities, CisloPovodnejFA and the GenerovanyObal flag.
                KartaObalPol = DajObalPolozku(lPolozka, KartaObal)

                KartaObalPol.SetDokladFenrevel(DokladFenrevel)

                KartaObalPol.SkladKarta = KartaObal
                KartaObalPol.MJ = KartaObalPol.SkladKarta.Katalog.MJ

                KartaObalPol.Prijem = lPrijem
                KartaObalPol.Vydaj = lVydaj
                KartaObalPol.CisloPovodnejFA = lPolozka.CisloPovodnejFA
                KartaObalPol.GenerovanyObal = True
                ' The result of the next packaging level becomes this method's return value.
                GenerujObalPolozku = DajDalsiObal(lPolozka.ObalPolozkaBase, lMJPV, lPrijem, lVydaj)
            End If
        Else
            ' When the unit has no Obal but is of type Balenie, a catalogue unit referencing it
            ' with the base MJ is looked up. If that unit has packaging, the method recurses with
            ' Balenie converted by PrepocetMJ on the direction's side and 0 on the other.
            If lMJPV?.Typ = eTypMJ.Balenie Then
                Dim lMJPVnew = (From m As tMjPV In Katalog.VsetkyMJ Where m.ReferencnaMJ Is lMJPV.MJ AndAlso m.MJ Is Katalog.MJ Select m).FirstOrDefault()
                If lMJPVnew IsNot Nothing AndAlso lMJPVnew.Obal IsNot Nothing Then
                    GenerujObalPolozku = GenerujObalPolozku(Me, lMJPVnew, If(DokladFenrevel.TPohPrijem, lMJPV.PrepocetMJ(Balenie, False), 0D), If(DokladFenrevel.TPohVydaj, lMJPV.PrepocetMJ(Balenie, False), 0D), False)
                End If
            End If
        End If
    End Function

End Class

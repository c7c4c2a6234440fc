' Provides the shared behaviour of stock receipt/issue documents that move goods between two
' warehouses by maintaining a paired counter-document (ProtiDok). SpracujPrevod mirrors every item
' onto the counter-document with receipt and issue swapped. SpracujPrevodVyroba builds component
' items from each product item's applied components and prices the product from them. OnSaving can
' recompute a product's receipt price from all documents of its production order, and OnChanged
' fills warehouses, numbers and HS when the header changes. A single CenyNaKarte object is
' configured and placed on Uow.PomocnyObjekt before card prices are read. Values stored by
' SetOidDobropisovanehoProtiDokl are consumed and cleared while the counter-document is filled.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' Non-persistent base for both sides of a transfer; the counter-document passed to the transfer
''' methods is of the same base type, so the header and item logic works in either direction.
''' </summary>
<DevExpress.Xpo.NonPersistent>
Public Class tDokladPIVI : Inherits tDokladFS
    <DevExpress.Xpo.NonPersistent> Public MazemDokladAjProtidoklad As Boolean = False
    ''' <summary>
    ''' Comma-separated diagnostic list, filled while component items are created, of components
    ''' that have a production warehouse but no KomponentNV card; cleared at the start of each
    ''' VytvorPolozkyVydajzVyroby call.
    ''' </summary>
    <NonPersistent()> Public ChybajuKartyNaSklade As String
    ''' <summary>
    ''' Comma-separated warehouse numbers of components whose applied component has no VyrobnySklad;
    ''' cleared together with ChybajuKartyNaSklade.
    ''' </summary>
    <NonPersistent()> Public NedefinovaneSkladyNV As String
    ''' <summary>
    ''' When True, SpracujPrevod sets ZmenaPredajnychCienNaKarte on every counter item it fills.
    ''' </summary>
    <NonPersistent()> Public ProtidokladZmenaPredajnychCienNaKarte As Boolean
    ''' <summary>
    ''' Besides choosing the pricing branch in SpracujPrevodVyroba, any value other than Neprebieha
    ''' (on a type with NemenitVydajPodlaKomponentara) makes NaplnProtidoklad leave the counter
    ''' header untouched. The cleanup, renumbering and validation of the counter-document run only
    ''' under Neprebieha.
    ''' </summary>
    <NonPersistent()> Public PrepocetCienVyrobnejVydajky As ePrepocetCienVyrobnejVydajky = ePrepocetCienVyrobnejVydajky.Neprebieha 'moznost prevodu a prepoctu vydajky podla prijemky s ponizku dani na HV so zachovanim ceny nakladov na vydajoch
    ''' <summary>
    ''' When True, SpracujPrevodVyroba returns at once and leaves both documents unchanged.
    ''' </summary>
    <NonPersistent()> Public RozpadNeprepocitatPrijemku As Boolean
    ''' <summary>
    ''' SpracujPrevod copies a True value across, in both directions, between this document and its
    ''' counter-document.
    ''' </summary>
    <NonPersistent()> Public KorekciaVyroby As Boolean
    ''' <summary>
    ''' Neprebieha rebuilds or updates component items from the components; IbaNulové re-prices only
    ''' product items whose CenaBezDph is zero; Všetky re-prices every product item.
    ''' </summary>
    Public Enum ePrepocetCienVyrobnejVydajky
        Neprebieha ' pri generovani 
        IbaNulové ' stara moznost
        Všetky
    End Enum

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
    End Sub

    ''' <summary>
    ''' Plain persisted decimals grouped under "VFP"; no logic of this class reads or writes them.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tDokladPIVI), "EcoSunDataRes", "VfpSuma_num2", "VFP Suma_num2"), GroupField("VFP")>
    Public Property VfpSuma_num2() As Decimal
        Get
            Return _VfpSuma_num2
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(tDokladPIVI.VfpSuma_num2), _VfpSuma_num2, value)
        End Set
    End Property
    Private _VfpSuma_num2 As Decimal
    <DXDisplayNameAttribute(GetType(tDokladPIVI), "EcoSunDataRes", "VfpSuma_num1", "VFP Suma_num1"), GroupField("VFP")>
    Public Property VfpSuma_num1() As Decimal
        Get
            Return _VfpSuma_num1
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(tDokladPIVI.VfpSuma_num1), _VfpSuma_num1, value)
        End Set
    End Property

    Private _VfpSuma_num1 As Decimal

    ''' <summary>
    ''' Indexed string column limited by Size(8). The Nekopirovat attribute marks it, like
    ''' VygenerDavka, as not copied with the document.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tDokladFS), "EcoSunDataRes", "Zaz_hpr1", "Zaz_hpr1"), DevExpress.Xpo.Indexed(), Size(8), GroupField("VFP")>
    <Nekopirovat>
    Public Property Zaz_hpr1() As String
        Get
            Return _zaz_hpr1
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(tDokladPIVI.Zaz_hpr1), _zaz_hpr1, value)
        End Set
    End Property

    Private _zaz_hpr1 As String

    ''' <summary>
    ''' Set on a counter-document to make both SpracujPrevod and SpracujPrevodVyroba skip the
    ''' transfer into it.
    ''' </summary>
    <NonPersistent()> Public ZdrojPrevodu As Boolean = False

    ''' <summary>
    ''' Without a document type there is no transfer, so False is returned instead of failing on
    ''' Nothing.
    ''' </summary>
    Public Function JePrevod() As Boolean
        If Typ Is Nothing Then Return False


        Return Typ.JePrevod

    End Function

    ''' <summary>
    ''' True only when the type is a production transfer and there is either no production order or
    ''' the order is not TypKusovaVyroba.
    ''' </summary>
    Public Function JePrevodVyroba() As Boolean
        If Typ Is Nothing Then Return False


        Return Typ?.JePrevodVyroba And If(VyrobnyPrikaz IsNot Nothing, Not VyrobnyPrikaz.TypKusovaVyroba, True)

    End Function


    ''' <summary>
    ''' Source warehouse. NaplnProtidoklad gives it to the counter-document as Protisklad, and
    ''' OnChanged defaults it from Typ.SkladOid on a new record.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tDokladPIVI), "EcoSunDataRes", "Sklad", "Sklad")>
    <ShowInGrid(InGrid.Default)>
    Public Property Sklad() As tSklad
        Get

            Return _sklad
        End Get
        Set(ByVal value As tSklad)

            SetPropertyValue(Of tSklad)(NameOf(tDokladPIVI.Sklad), _sklad, value)
        End Set
    End Property
    Private _sklad As ObneDor.EcoSun.Data.tSklad

    ''' <summary>
    ''' Target warehouse. It becomes the counter-document's Sklad, and NaplnProtipolozku looks up or
    ''' creates counter item cards in it.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tDokladPIVI), "EcoSunDataRes", "Protisklad", "Protisklad")>
    <ShowInGrid(InGrid.Default)>
    Public Property Protisklad() As tSklad
        Get

            Return _protisklad
        End Get
        Set(ByVal value As tSklad)

            SetPropertyValue(Of tSklad)(NameOf(tDokladPIVI.Protisklad), _protisklad, value)
        End Set
    End Property
    Private _protisklad As ObneDor.EcoSun.Data.tSklad

    ''' <summary>
    ''' Batch label of generated transfer documents, excluded from copying by Nekopirovat.
    ''' </summary>
    <NekopirovatAttribute> <DXDisplayNameAttribute(GetType(tDokladPIVI), "EcoSunDataRes", "VygenerDavka", "Vygenerovaná dávka prevodiek")>
    Public Property VygenerDavka() As String
        Get
            Return _VygenerDavka
        End Get
        Set(ByVal value As String)

            SetPropertyValue(Of String)(NameOf(tDokladPIVI.VygenerDavka), _VygenerDavka, value)
        End Set
    End Property

    Private _VygenerDavka As String

    ''' <summary>
    ''' Under the Bratetra setting, a nonzero value is copied on save into items with zero TagNum1,
    ''' and NaplnProtidoklad copies it to the counter-document.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tDokladPIVI), "EcoSunDataRes", "PercentoPreZapoziku", "Percento pre zápožičku")>
    <ShowInGrid(InGrid.ReadOnlyAndHidden)>
    Public Property PercentoPreZapoziku() As Decimal
        Get
            Return _percentoPreZapoziku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(tDokladPIVI.PercentoPreZapoziku), _percentoPreZapoziku, value)
        End Set
    End Property

    Private _percentoPreZapoziku As Decimal

    ''' <summary>
    ''' Extra processing runs only when application logic is on and the document is not yet posted.
    ''' A posted document or bulk processing saves through the base class alone.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta OrElse BolUctovany() Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' Both recalculations run before the base OnSaving, so the base processing and the save
        ' see the updated item prices and percentages.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Drararo Then KalkulaciaCenyHV()
        If Uow.AplikaciaData.SpolocneAppData.Bratetra AndAlso PercentoPreZapoziku <> 0 Then DoplPercentoDoPoloziekPreZapozicku()

        Call MyBase.OnSaving()


    End Sub
    ''' <summary>
    ''' Only items whose TagNum1 is still zero receive the percentage, so values entered per item
    ''' are kept. Example: percentage 5, items with TagNum1 0 and 3 end up with 5 and 3.
    ''' </summary>
    Private Sub DoplPercentoDoPoloziekPreZapozicku()
        For Each pol As tPolFS In Polozky
            If pol.TagNum1 = 0 Then pol.TagNum1 = PercentoPreZapoziku
        Next
    End Sub

    ''' <summary>
    ''' Chooses which documents share one product price calculation. These are the documents of the
    ''' current production order when its movement-type code is 702, otherwise those of the previous
    ''' order with code 702, otherwise every tDokladFS with the same CisloOP. When the order changed
    ''' from one code-702 order to another, the previous order's documents are recomputed first.
    ''' </summary>
    Private Sub KalkulaciaCenyHV()
        Dim VstupneDoklady As List(Of tDokladFS) = Nothing
        Dim VystupneDoklady As List(Of tDokladFS) = Nothing
        ' The null-conditional chain makes a missing order, type or movement type count as not 702
        ' instead of throwing.
        Dim PrijemHV As Boolean = VyrobnyPrikaz?.Typ?.TypPohybu IsNot Nothing AndAlso VyrobnyPrikaz.Typ.TypPohybu.Kod = 702
        Dim PredHV As Boolean = VyrobnyPrikazPred?.Typ?.TypPohybu IsNot Nothing AndAlso VyrobnyPrikazPred.Typ.TypPohybu.Kod = 702
        ' Reference comparison: a change of production order is recognised only when both the old
        ' and the new order qualify.
        Dim JeZmenaHV As Boolean = PrijemHV AndAlso PredHV AndAlso
                VyrobnyPrikaz IsNot VyrobnyPrikazPred
        If PrijemHV Then
            If JeZmenaHV Then VystupneDoklady = VyrobnyPrikazPred.Pohyby.OfType(Of tDokladFS)().Select(Function(dok) dok).ToList()
            VstupneDoklady = VyrobnyPrikaz.Pohyby.OfType(Of tDokladFS)().Select(Function(dok) dok).ToList()
        ElseIf PredHV AndAlso PrijemHV = False Then
            VstupneDoklady = VyrobnyPrikazPred.Pohyby.OfType(Of tDokladFS)().Select(Function(dok) dok).ToList()
        ElseIf ExtensionsString.IsNotEmpty(CisloOP) Then

            ' An XPQuery on the unit of work, returning every tDokladFS with this CisloOP,
            ' including this one if it is already stored.
            VstupneDoklady = New XPQuery(Of tDokladFS)(Uow) _
         .Where(Function(dok) dok.CisloOP = Me.CisloOP).ToList()
        End If
        If VystupneDoklady IsNot Nothing Then KalkulaciaCenyHVCore(VystupneDoklady)
        If VstupneDoklady IsNot Nothing Then
            ' A new record may not yet appear in the order's movements or the query, and a deleted
            ' one still may, so the list is adjusted to the state being saved. Duplicates are
            ' removed in KalkulaciaCenyHVCore.
            If NovyZaznam Then VstupneDoklady.Add(Me)
            If IsDeleted Then VstupneDoklady.Remove(Me)
            KalkulaciaCenyHVCore(VstupneDoklady)
        End If


    End Sub

    ''' <summary>
    ''' Finds the product receipt and sets its unit price to the total component cost of all issue
    ''' documents in the list. The receipt is the first tDokladPI that is not ZauctSkl and has
    ''' exactly one item, whose card is of type Výrobok. Example: issue items 2 × 5.00 and 3 × 4.00
    ''' give 22.00; with 4 units received, CenaKomponentu and CenaBezDph become 5.50.
    ''' </summary>
    Private Sub KalkulaciaCenyHVCore(pDoklady As List(Of tDokladFS))
        Dim itemPrijem As tPolFS = Nothing
        ' Distinct removes a document that appears twice, for example when it was added as the new
        ' record and also returned by the query, so its cost is not counted twice.
        pDoklady = pDoklady.Distinct.ToList
        For Each dok As tDokladFS In pDoklady
            If TypeOf dok Is tDokladPI AndAlso Not dok.ZauctSkl AndAlso dok.Polozky.Count = 1 Then
                If dok.Polozky(0).SkladKarta IsNot Nothing AndAlso dok.Polozky(0).SkladKarta.Typ = eTypKarty.Výrobok Then
                    itemPrijem = CType(dok.Polozky(0), tPolFS)
                    Exit For
                End If
            End If
        Next
        ' Without a qualifying receipt, or when its card is missing, no price is changed.
        If itemPrijem?.SkladKarta Is Nothing Then Exit Sub

        ' The shared CenyNaKarte is created on demand and put on Uow.PomocnyObjekt before any card
        ' price is read below.
        If CenyNaKarte Is Nothing Then CenyNaKarte = New CenyNaKarte(False)
        Uow.PomocnyObjekt = CenyNaKarte
        Dim sumCena As Decimal
        Dim cenaKomponentu As Decimal
        For Each dok As tDokladFS In pDoklady
            If TypeOf dok Is tDokladVI Then
                For Each item As tPolFS In dok.Polozky
                    cenaKomponentu = 0
                    If item.SkladKarta Is Nothing Then Continue For
                    ' An issue item priced by the receipt's applied component for the same card
                    ' uses that component's own pricing rule. Any other issue item falls back to
                    ' stock prices.
                    Dim komExistuje As tKomponentar = itemPrijem.KomponentyAplikovane.Where(Function(kom) kom.Komponent Is item.SkladKarta).Select(Function(kom) kom).FirstOrDefault
                    If komExistuje IsNot Nothing Then
                        komExistuje.CenyNaKarte = CenyNaKarte
                        komExistuje.NastavCenyNaKarte()
                        komExistuje.CenyNaKarte.PripravPoliaPreCenuKarty(Uow)
                        Dim listRodicov As New Dictionary(Of Guid, String)
                        listRodicov.Add(item.SkladKarta.Oid, item.SkladKarta.KatalogCisloNazov)
                        cenaKomponentu = NacitajCenuZKomponentara(listRodicov, komExistuje)

                    Else

                        ' Fallback pricing: the average price at the Skladová level, and when that
                        ' is zero the card's valid price at the Nákupná_cena level, both computed
                        ' with eDphVypocet.Zdola.
                        CenyNaKarte.CenovaHladina = eCenoveHladiny.Skladová
                        CenyNaKarte.SkladNeviazany = item.SkladKarta.Sklad.Neviazany
                        CenyNaKarte.CenaVypocet = eDphVypocet.Zdola
                        CenyNaKarte.PripravPoliaPreCenuKarty(Uow)
                        cenaKomponentu = item.PriemernaCena
                        If cenaKomponentu = 0 Then
                            CenyNaKarte.CenovaHladina = eCenoveHladiny.Nákupná_cena
                            CenyNaKarte.SkladNeviazany = item.SkladKarta.Sklad.Neviazany
                            CenyNaKarte.CenaVypocet = eDphVypocet.Zdola
                            CenyNaKarte.PripravPoliaPreCenuKarty(Uow)
                            cenaKomponentu = item.SkladKarta.PlatnaCena

                        End If

                    End If
                    ' Cost is accumulated per issued unit of measure, so component price ×
                    ' Vydaj_mj is added for every item with a card.
                    sumCena += cenaKomponentu * item.Vydaj_mj
                Next
            End If
        Next
        ' A zero received quantity leaves the receipt price untouched instead of dividing by zero.
        If itemPrijem.Prijem_mj <> 0 Then
            itemPrijem.CenaKomponentu = sumCena / itemPrijem.Prijem_mj
            itemPrijem.TypCenyKomponentu = eCenaKomponentu.Kalkulačná
            itemPrijem.CenaBezDph = itemPrijem.CenaKomponentu
        End If

    End Sub
    ''' <summary>
    ''' Builds or updates the production counter-document. For every product item, the linked
    ''' component items on ProtiDok (VyrobokOid = product item Oid) are created, re-quantified or
    ''' re-priced, and the product price is set from them. Stale component items are then removed,
    ''' lines renumbered and ProtiDok validated. The guard clauses return early for
    ''' RozpadNeprepocitatPrijemku, a non-production type or a counter-document marked ZdrojPrevodu.
    ''' </summary>
    Protected Overridable Sub SpracujPrevodVyroba(ProtiDok As tDokladPIVI)
        If RozpadNeprepocitatPrijemku Then Exit Sub
        If Typ.JePrevodVyroba() = False Then Exit Sub
        If ProtiDok.ZdrojPrevodu Then Exit Sub
        ' Component pricing below reads the shared CenyNaKarte, so it is created and registered on
        ' the unit of work, then fixed to the document date, price level Cena_1 and
        ' eDphVypocet.Zdola.
        If CenyNaKarte Is Nothing Then
            Uow.PomocnyObjekt = New CenyNaKarte(False)
            CenyNaKarte = CType(Uow.PomocnyObjekt, CenyNaKarte)
        End If
        CenyNaKarte.ZaDatum = Datum
        CenyNaKarte.CenovaHladina = eCenoveHladiny.Cena_1
        CenyNaKarte.CenaVypocet = eDphVypocet.Zdola
        ' The counter-document's current description is kept as the text NaplnProtidoklad uses, so
        ' an existing description survives the header refresh.
        _textProtidokl = ProtiDok.Popis
        NaplnProtidoklad(ProtiDok)
        Dim NapVymaz As New List(Of tPolFS)

        Uow.PomocnyObjekt = CenyNaKarte
        Dim sumaCenaBezDph As Decimal = 0
        Dim sumaCenaDph As Decimal = 0

        ' In a breakdown type (JePrevodRozpad) the product is issued, so items without issue are
        ' skipped; otherwise items without receipt are skipped. Only Výrobok cards are processed.
        For Each PolPrijem As tPolFS In Polozky
            If Typ.JePrevodRozpad() Then
                If PolPrijem.Vydaj = 0 Then Continue For
            Else
                If PolPrijem.Prijem = 0 Then Continue For
            End If
            If PolPrijem.SkladKarta Is Nothing Then Continue For
            If PolPrijem.SkladKarta.Typ <> eTypKarty.Výrobok Then Continue For
            ' The item needs a real Oid because component items point back to it through
            ' VyrobokOid.
            If PolPrijem.Oid = Guid.Empty Then PolPrijem.Oid = Guid.NewGuid()
            ' Totals are reset per product item. The branch is then chosen: first, re-pricing
            ' existing components in a recalculation mode; second, re-quantifying them when the
            ' card is unchanged; otherwise rebuilding them from the applied components.
            sumaCenaBezDph = 0
            sumaCenaDph = 0
            'ak je nastaveny prepocet na vrobnej prijemke
            If Me.PrepocetCienVyrobnejVydajky <> ePrepocetCienVyrobnejVydajky.Neprebieha And Typ.NemenitVydajPodlaKomponentara Then
                ' Under Všetky every item is re-priced, under IbaNulové only items whose
                ' CenaBezDph is zero. Kalkulačná documents take the summed component cost per
                ' received unit through VyrobokCenaZDokladu; other documents take the card's valid
                ' price.
                If Me.PrepocetCienVyrobnejVydajky = ePrepocetCienVyrobnejVydajky.Všetky Or (Me.PrepocetCienVyrobnejVydajky = ePrepocetCienVyrobnejVydajky.IbaNulové And PolPrijem.CenaBezDph = 0) Then
                    NacitajSumyzVydajky(ProtiDok, sumaCenaBezDph, sumaCenaDph, PolPrijem)
                    If PolPrijem.DokladFS.Typ.AkaCena = eAkaCenaTyp.Kalkulačná Then
                        PolPrijem.CenaBezDph = PolPrijem.SkladKarta.VyrobokCenaZDokladu(sumaCenaBezDph / PolPrijem.Prijem_mj, PolPrijem.Prijem_mj)
                    Else
                        PolPrijem.CenaBezDph = DajPlatnuCenu(PolPrijem.SkladKarta)
                    End If
                End If
            ElseIf Me.PrepocetCienVyrobnejVydajky = ePrepocetCienVyrobnejVydajky.Neprebieha And PolPrijem.SkladKartaPred Is PolPrijem.SkladKarta And Typ.NemenitVydajPodlaKomponentara Then
                AktualizujPolozkyVydajzVyroby(ProtiDok, NapVymaz, sumaCenaBezDph, sumaCenaDph, PolPrijem)
                If PolPrijem.DokladFS.Typ.AkaCena = eAkaCenaTyp.Kalkulačná Then
                    PolPrijem.CenaBezDph = PolPrijem.SkladKarta.VyrobokCenaZDokladu(sumaCenaBezDph / PolPrijem.Prijem_mj, PolPrijem.Prijem_mj)
                End If
            Else

                ' Under Neprebieha this branch always runs; in a recalculation mode it follows the
                ' same Všetky and IbaNulové rule. For Kalkulačná documents the product price comes
                ' from VyrobokCena for the received quantity; otherwise it is set only in a
                ' recalculation mode.
                If Me.PrepocetCienVyrobnejVydajky = ePrepocetCienVyrobnejVydajky.Neprebieha Or Me.PrepocetCienVyrobnejVydajky = ePrepocetCienVyrobnejVydajky.Všetky Or (Me.PrepocetCienVyrobnejVydajky = ePrepocetCienVyrobnejVydajky.IbaNulové And PolPrijem.CenaBezDph = 0) Then
                    VytvorPolozkyVydajzVyroby(ProtiDok, NapVymaz, sumaCenaBezDph, sumaCenaDph, PolPrijem)
                    If PolPrijem.DokladFS.Typ.AkaCena = eAkaCenaTyp.Kalkulačná Then
                        PolPrijem.CenaBezDph = PolPrijem.SkladKarta.VyrobokCena(PolPrijem.Prijem_mj)
                    ElseIf Me.PrepocetCienVyrobnejVydajky <> ePrepocetCienVyrobnejVydajky.Neprebieha Then
                        PolPrijem.CenaBezDph = DajPlatnuCenu(PolPrijem.SkladKarta)
                    End If
                End If

            End If
        Next

        ' Totals are recomputed after all item prices have been set, before stale items are
        ' removed.
        Prepocet()

        ' The credited-document number has by now been copied to every new component item, so it
        ' is cleared to keep it out of the next transfer.
        _PomCislodDobroProtiDokl = Nothing

        ' Any component item whose product item no longer exists on this document is added to the
        ' leftover reusable items. All of them are deleted in one call.
        If PrepocetCienVyrobnejVydajky = ePrepocetCienVyrobnejVydajky.Neprebieha Then
            For Each polVydaj As tPolFS In ProtiDok.Polozky
                If polVydaj.VyrobokOid = Guid.Empty Then Continue For
                Dim NajdenaPredchozia As Boolean = Polozky.Cast(Of tPolFS).Where(Function(v) v.Oid = polVydaj.VyrobokOid).Any
                If NajdenaPredchozia = False Then NapVymaz.Add(polVydaj)
            Next

            If NapVymaz.Count > 0 Then Uow.Delete(NapVymaz)

            ' Remaining lines are renumbered 1, 2, 3… in their current iPoradieRiadku order,
            ' closing the gaps left by deleted items.
            Dim i As Int32 = 1
            For Each Itm As tPolFS In ProtiDok.Polozky.Cast(Of tPolFS).OrderBy(Function(x) x.iPoradieRiadku)
                Itm.iPoradieRiadku = i
                i = i + 1
            Next Itm

            ' A counter-document that breaks critical rules stops the save with an exception. Its
            ' message lists the broken rules and, for some cases, an explanation.
            If Not ProtiDok.IsDeleted Then
                If Not ProtiDok.Validacia() Then
                    If ProtiDok.PoruseneKritickePravidla.Count > 0 Then
                        Dim message As String = GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace
                        ' A missing type or movement type yields Nothing, and the If below then
                        ' takes the plain-message branch.
                        Dim jePrijemka As Boolean? = ProtiDok.Typ?.TypPohybu?.Kod = 252
                        ' For movement-type code 252 rejected by the no-items rule, the message
                        ' adds an explanation that depends on the production module settings.
                        If jePrijemka AndAlso ProtiDok.VratPorusenePravidlaKritickeTexty.Contains("Doklad sa nesmie uložiť bez položiek") AndAlso jePrijemka Then
                            Dim lExplanations As String
                            ' With the extended production module off, the explanation names the
                            ' missing module. It is replaced by a longer text when
                            ' VpPovolitPrijemHVbezPrevodu is also off.
                            If Not AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
                                lExplanations = "Chýba modul Rozšírená výroba"
                                If Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu Then
                                    lExplanations = "Používajú sa nastavenia Modulu rozšírenej výroby - v nastaveniach výroby je vypnuté ""Pri príjme HV generovať výdajku z materiálového skladu (nepoužíva sa sklad nedokončenej výroby)"""
                                End If
                                Throw New Exception($"{message}Protidoklad:{vbCrLf}{ProtiDok.VratPorusenePravidlaKritickeTexty}{vbCrLf}{lExplanations}")
                            Else
                                ' With the module on, the message lists the card, component and
                                ' production warehouse conditions that component items depend on.
                                Dim lHint As String = "Možné opravy: a) karta na príjme musí byť typu výrobok, b) karta na príjme musí mať komponentár, c) na komponentároch musí byť vyplnený sklad výroby, d) komponenty musia existovať aj na sklade výroby"
                                Throw New Exception($"{message}Protidoklad:{vbCrLf}{ProtiDok.VratPorusenePravidlaKritickeTexty}{vbCrLf}{lHint}")
                            End If

                        Else
                            Throw New Exception($"{message}Protidoklad:{vbCrLf}{ProtiDok.VratPorusenePravidlaKritickeTexty}")
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns zero for a missing card. Otherwise the price level is taken from the document type's
    ''' AkaCena, cast by numeric value to eCenoveHladiny. These settings stay on the shared
    ''' CenyNaKarte, which is registered on the unit of work before PlatnaCena is read.
    ''' </summary>
    Private Function DajPlatnuCenu(karta As tKarta) As Decimal

        If karta Is Nothing Then Return 0
        If CenyNaKarte Is Nothing Then CenyNaKarte = New CenyNaKarte(False)
        CenyNaKarte.CenovaHladina = CType(Typ.AkaCena, eCenoveHladiny)
        CenyNaKarte.SkladNeviazany = karta.Sklad.Neviazany
        CenyNaKarte.CenaVypocet = eDphVypocet.Zdola
        CenyNaKarte.PripravPoliaPreCenuKarty(Uow)
        Uow.PomocnyObjekt = CenyNaKarte
        Dim hodnota As Decimal = karta.PlatnaCena
        Return hodnota

    End Function

    ''' <summary>
    ''' Re-prices every component item linked to zdrojPol and adds price × Vydaj to the ByRef
    ''' totals, with and without VAT. CenaBezDph is overwritten on each item. Example: items 2 ×
    ''' 3.00 and 1 × 10.00 add 16.00 to sumaCenaBezDph.
    ''' </summary>
    Private Sub NacitajSumyzVydajky(protiDok As tDokladPIVI, ByRef sumaCenaBezDph As Decimal, ByRef sumaCenaDph As Decimal, zdrojPol As tPolFS)
        Dim ZoznPolVydaj As List(Of tPolFS) = protiDok.Polozky.Cast(Of tPolFS).Where(Function(p) p.VyrobokOid = zdrojPol.Oid).Select(Function(p) p).ToList()
        For Each Pol As tPolFS In ZoznPolVydaj
            Pol.CenaBezDph = DajCenuKomponentuzPolVydaja(Pol, False)
            sumaCenaBezDph += Pol.CenaBezDph * Pol.Vydaj
            sumaCenaDph += DajCenuKomponentuzPolVydaja(Pol, True) * Pol.Vydaj
        Next
    End Sub


    ''' <summary>
    ''' Price of one component item chosen by its TypCenyKomponentu, dated by the document date.
    ''' sDPH chooses the VAT-inclusive variant where one exists. Any kind not listed returns 0.
    ''' </summary>
    Private Function DajCenuKomponentuzPolVydaja(PolVydaj As tPolFS, sDPH As Boolean) As Decimal
        Dim liCenaBezDph As Decimal
        Select Case PolVydaj.TypCenyKomponentu
            ' A fixed price is the stored CenaKomponentu, returned unchanged whether or not VAT is
            ' asked for.
            Case eCenaKomponentu.Pevná
                liCenaBezDph = PolVydaj.CenaKomponentu
            ' The eight selling price levels are passed to DajCenuPredajnu as their integer enum
            ' value.
            Case eCenaKomponentu.Cena_1, eCenaKomponentu.Cena_2, eCenaKomponentu.Cena_3, eCenaKomponentu.Cena_4, eCenaKomponentu.Cena_5, eCenaKomponentu.Cena_6, eCenaKomponentu.Cena_7, eCenaKomponentu.Cena_8
                If sDPH Then
                    liCenaBezDph = PolVydaj.SkladKarta.DajCenuPredajnu(Me.Datum, CType(PolVydaj.TypCenyKomponentu, Integer), True)
                Else
                    liCenaBezDph = PolVydaj.SkladKarta.DajCenuPredajnu(Me.Datum, CType(PolVydaj.TypCenyKomponentu, Integer), False)
                End If
            Case eCenaKomponentu.Nákupná_cena
                If sDPH Then
                    liCenaBezDph = PolVydaj.SkladKarta.DajCenuNakupnu(Me.Datum, True)
                Else
                    liCenaBezDph = PolVydaj.SkladKarta.DajCenuNakupnu(Me.Datum, False)
                End If
            Case eCenaKomponentu.Nákupná_cena_s_ON
                If sDPH Then
                    liCenaBezDph = PolVydaj.SkladKarta.Katalog.CenaNakupSDphON
                Else
                    liCenaBezDph = PolVydaj.SkladKarta.Katalog.CenaNakupBezDphOn
                End If
            ' Both Skladová and Kalkulačná use the catalog average price for ObdobieMesiac, with
            ' no VAT variant.
            Case eCenaKomponentu.Skladová
                liCenaBezDph = PolVydaj.SkladKarta.Katalog.DajPriemernuCenu(ObdobieMesiac)
            Case eCenaKomponentu.Kalkulačná
                liCenaBezDph = PolVydaj.SkladKarta.Katalog.DajPriemernuCenu(ObdobieMesiac)
        End Select
        Return liCenaBezDph
    End Function

    ''' <summary>
    ''' Keeps existing component items and rescales them to the product's current received quantity.
    ''' When there are none yet, they are created instead. Each item's quantity becomes product
    ''' quantity × MnozstvoKomponentu, or MnozstvoKomponentu alone when fixed, and the totals are
    ''' then summed through NacitajSumyzVydajky.
    ''' </summary>
    Private Sub AktualizujPolozkyVydajzVyroby(ProtiDok As tDokladPIVI, ByRef NapVymaz As List(Of tPolFS), ByRef sumaCenaBezDph As Decimal, ByRef sumaCenaDph As Decimal, ZdrojPol As tPolFS)
        Dim ziskMnozVydaj As Decimal

        Dim ZoznPolVydaj As List(Of tPolFS) = ProtiDok.Polozky.Cast(Of tPolFS).Where(Function(p) p.VyrobokOid = ZdrojPol.Oid).Select(Function(p) p).ToList()
        If ZoznPolVydaj.Count = 0 Then
            Call VytvorPolozkyVydajzVyroby(ProtiDok, NapVymaz, sumaCenaBezDph, sumaCenaDph, ZdrojPol)
        Else
            For Each ItmVydaj As tPolFS In ZoznPolVydaj
                ItmVydaj.CenaBezDph = DajCenuKomponentuzPolVydaja(ItmVydaj, False)
                ziskMnozVydaj = ItmVydaj.Vydaj_mj
                ' Example: 10 products with 0.5 per product give Vydaj_mj 5. A fixed component
                ' quantity of 2 gives 2 whatever the product quantity.
                ItmVydaj.Vydaj_mj = ZdrojPol.Prijem_mj * ItmVydaj.MnozstvoKomponentu
                If ItmVydaj.FixneMnozstvoKomponentu Then
                    ItmVydaj.Vydaj_mj = ItmVydaj.MnozstvoKomponentu
                End If
                ItmVydaj.Vydaj = ItmVydaj.Vydaj_mj
                ' Under Drararo, batches are replaced by copies of the product's batches.
                ' Otherwise each existing batch is scaled by the ratio of new to old quantity.
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Drararo Then
                    KopirujSarzeNaKomponenty(ZdrojPol, ItmVydaj, ItmVydaj.MnozstvoKomponentu, ItmVydaj.FixneMnozstvoKomponentu)
                Else
                    For Each sarz As tPolFsSarza In ItmVydaj.Sarze
                        ' Example of scaling: old quantity 4, new 6, a batch of 2 becomes 3. With
                        ' an old quantity of zero, each batch is set to the whole new quantity
                        ' instead of dividing by zero.
                        If ziskMnozVydaj = 0 Then
                            sarz.Vydaj_mj = ItmVydaj.Vydaj_mj
                        Else
                            sarz.Vydaj_mj = (sarz.Vydaj_mj * ItmVydaj.Vydaj_mj) / ziskMnozVydaj
                        End If
                    Next
                End If
            Next
            NacitajSumyzVydajky(ProtiDok, sumaCenaBezDph, sumaCenaDph, ZdrojPol)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds ZdrojPol's component items from its applied components. Existing linked items go
    ''' into NapVymaz and are reused one by one through DajNulovanuPolozku; new items are created
    ''' only when the pool is empty. Whatever is left in NapVymaz is deleted later by
    ''' SpracujPrevodVyroba.
    ''' </summary>
    Private Sub VytvorPolozkyVydajzVyroby(ProtiDok As tDokladPIVI, ByRef NapVymaz As List(Of tPolFS), ByRef sumaCenaBezDph As Decimal, ByRef sumaCenaDph As Decimal, ZdrojPol As tPolFS)
        ProtiDok.ChybajuKartyNaSklade = ""
        ProtiDok.NedefinovaneSkladyNV = ""
        Dim ZoznPolVydaj As List(Of tPolFS) = ProtiDok.Polozky.Cast(Of tPolFS).Where(Function(p) p.VyrobokOid = ZdrojPol.Oid).Select(Function(p) p).ToList()
        NapVymaz.AddRange(ZoznPolVydaj)
        Dim listKom As New Dictionary(Of Guid, String)
        Dim PolVydaj As tPolFS = Nothing
        Dim lcenaKomponentu As Decimal = 0
        ' The product item is marked Vyrobok and each generated line KomponentVyrobku; VyrobokOid
        ' ties each line to its product.
        ZdrojPol.CharakterPolozky = eCharakterPolozky.Vyrobok
        ' ak je zapnuty modul oasis pre rozsirenu vyrobu a je nastavene ze povolene prijmat HV bez prevodov alebo nemame aktivny modul
        Dim lVyrobaBezPrevodu As Boolean = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu OrElse Not Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba
        ' The product card is seeded into the parent map so recursive component pricing stops if a
        ' sub-component refers back to the product.
        listKom.Add(ZdrojPol.SkladKarta.Oid, ZdrojPol.SkladKarta.KatalogCisloNazov)
        ' zavadzat automaticky polozky pri prijmu HV


        For Each polKompA As tKomponentar In ZdrojPol.KomponentyAplikovane
            Dim Komponent As tKarta
            ' When production without transfers is allowed, or the extended production module is
            ' off, the component card itself is issued. Otherwise KomponentNV is issued, and gaps
            ' are recorded in the diagnostic lists on ProtiDok.
            If lVyrobaBezPrevodu Then
                Komponent = polKompA.Komponent
            Else
                Komponent = polKompA.KomponentNV
                If polKompA.VyrobnySklad Is Nothing Then
                    ProtiDok.NedefinovaneSkladyNV &= polKompA.Komponent.Sklad.Cislo & ", "
                Else
                    If Komponent Is Nothing Then
                        ProtiDok.ChybajuKartyNaSklade &= polKompA.Komponent.Sklad.Cislo & " " & polKompA.Komponent.KatalogCisloNazov & ", "
                    End If
                End If
            End If
            ' A component without a usable card is skipped, so it produces no line.
            If Komponent Is Nothing Then
                Continue For
            End If
            polKompA.CenyNaKarte = CenyNaKarte
            '  data tohto polu sa preberu z vydaja pri dalsom prevode
            ' prevod sa vykona pri druhej zmene skladu
            PolVydaj = DajNulovanuPolozku(NapVymaz)

            ' No reusable line was left in the pool, so a new item is attached to the
            ' counter-document.
            If PolVydaj Is Nothing Then
                PolVydaj = New tPolFS(Uow)
                PolVydaj.SetDokladFenrevel(ProtiDok)
                ProtiDok.Polozky.Add(PolVydaj)
            End If
            PolVydaj.SkladKarta = Komponent
            PolVydaj.VyrobokOid = ZdrojPol.Oid
            PolVydaj.CharakterPolozky = eCharakterPolozky.KomponentVyrobku
            ' In a breakdown the components are received: quantity is the product's issued
            ' quantity × component quantity, or the fixed quantity, and the price is set directly
            ' from the component.
            If Typ.JePrevodRozpad() Then
                'pri rozpade vyroby nastavit zo vstupu  - vydaja
                lcenaKomponentu = NacitajCenuZKomponentara(listKom, polKompA)
                PolVydaj.Prijem_mj = ZdrojPol.Vydaj_mj * polKompA.Mnozstvo
                If polKompA.FixneMnozstvo Then
                    PolVydaj.Prijem_mj = polKompA.Mnozstvo
                End If
                PolVydaj.Prijem = PolVydaj.Prijem_mj
                PolVydaj.CenaBezDph = lcenaKomponentu
            Else
                lcenaKomponentu = NacitajCenuZKomponentara(listKom, polKompA)
                ' Otherwise the components are issued with the same rule from the product's
                ' received quantity. Example: 10 received, 0.5 per product, gives 5; a fixed
                ' quantity of 2 gives 2.
                PolVydaj.Vydaj_mj = ZdrojPol.Prijem_mj * polKompA.Mnozstvo
                If polKompA.FixneMnozstvo Then
                    PolVydaj.Vydaj_mj = polKompA.Mnozstvo
                End If
                PolVydaj.Vydaj = PolVydaj.Vydaj_mj
            End If
            PolVydaj.MJ = polKompA.Komponent.Katalog.MJ
            PolVydaj.Nulovane = False
            PolVydaj.CisloPovodnejFA = _PomCislodDobroProtiDokl
            PolVydaj.TypCenyKomponentu = polKompA.AkaCena
            PolVydaj.CenaKomponentu = lcenaKomponentu

            PolVydaj.MnozstvoKomponentu = polKompA.Mnozstvo
            PolVydaj.FixneMnozstvoKomponentu = polKompA.FixneMnozstvo
            ' Totals add CenaBezDph × Vydaj and CenaDph × Vydaj of each generated line.
            sumaCenaBezDph += PolVydaj.CenaBezDph * PolVydaj.Vydaj
            sumaCenaDph += PolVydaj.CenaDph * PolVydaj.Vydaj

            ' Batches are copied always under Drararo, under Zalletec only when the product's
            ' receipt has KopirovatSarze, and otherwise never. A missing receipt counts as not
            ' copying. Both product and component catalogs must keep batches.
            If If(AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Drararo, True, If(AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Zalletec, ZdrojPol.DokladPI?.KopirovatSarze, False)) Then
                If ZdrojPol.SkladKarta.Katalog.MaSarze AndAlso polKompA.Komponent.Katalog.MaSarze Then KopirujSarzeNaKomponenty(ZdrojPol, PolVydaj, polKompA.Mnozstvo, polKompA.FixneMnozstvo)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Unit price of one applied component. A Kalkulačná component whose card is a Výrobok or Sada
    ''' with sub-components is priced recursively; the other kinds are Pevná, Skladová, a plain
    ''' Kalkulačná (zero) or any price level read from the card. Requires Me.CenyNaKarte to be set,
    ''' which callers do beforehand.
    ''' </summary>
    Private Function NacitajCenuZKomponentara(listRodicov As Dictionary(Of Guid, String), itemKoponenta As tKomponentar) As Decimal
        Dim ziskCena As Decimal = 0
        If itemKoponenta.AkaCena = eCenaKomponentu.Kalkulačná AndAlso ((itemKoponenta.Komponent.Typ = eTypKarty.Výrobok Or itemKoponenta.Komponent.Typ = eTypKarty.Sada) And itemKoponenta.Komponent.Komponenty.Count > 0) Then
            dajCenuZPodkomponent(itemKoponenta.Komponent, listRodicov, ziskCena)
        Else
            If itemKoponenta.AkaCena = eCenaKomponentu.Pevná Then
                ziskCena = itemKoponenta.CenaPevna
            ElseIf itemKoponenta.AkaCena = eCenaKomponentu.Kalkulačná Then
                ziskCena = 0
            ElseIf itemKoponenta.AkaCena = eCenaKomponentu.Skladová Then
                ziskCena = itemKoponenta.Komponent.Katalog.DajPriemernuCenu(ObdobieMesiac)
            Else
                Me.CenyNaKarte.CenovaHladina = CType(itemKoponenta.AkaCena, eCenoveHladiny)
                Me.CenyNaKarte.SkladNeviazany = itemKoponenta.Komponent.Sklad.Neviazany
                ziskCena = itemKoponenta.Komponent?.PlatnaCena
            End If
        End If
        Return ziskCena

    End Function

    ''' <summary>
    ''' Replaces the target item's batches with copies of the source's batches. Each copy keeps
    ''' batch and expiry and gets source receipt quantity × pNasobok, or the source quantity when
    ''' fixed. Example: a received batch of 4 with multiplier 0.5 gives 2.
    ''' </summary>
    Private Sub KopirujSarzeNaKomponenty(pPolozkaZdroj As tPolFS, pPolozkaCiel As tPolFS, pNasobok As Decimal, pFixneMnozstvo As Boolean)
        Uow.Delete(pPolozkaCiel.Sarze)
        For Each sarza As tPolFsSarza In pPolozkaZdroj.Sarze
            Dim newSarza As New tPolFsSarza(Uow)
            newSarza.PolFS = pPolozkaCiel
            newSarza.Sarza = sarza.Sarza
            newSarza.Exspiracia = sarza.Exspiracia
            newSarza.Vydaj_mj = sarza.Prijem_mj * pNasobok
            If pFixneMnozstvo Then newSarza.Vydaj_mj = sarza.Prijem_mj
        Next
    End Sub

    ''' <summary>
    ''' Adds the cost of komponent's sub-components to lCenaBezDph: each sub-price × quantity,
    ''' recursing into Kalkulačná Výrobok or Sada cards. Example: B × 2 at a fixed 3.00 plus C × 1,
    ''' where C is D × 4 at 0.50 (2.00), gives 8.00.
    ''' </summary>
    Private Sub dajCenuZPodkomponent(ByVal komponent As tKarta, ByVal listRodicov As Dictionary(Of Guid, String), ByRef lCenaBezDph As Decimal)
        ' The map holds the cards on the current recursion path, so a card met again on that path
        ' adds nothing instead of recursing without end.
        If listRodicov.ContainsKey(komponent.Oid) Then Exit Sub
        Dim lcenapodkomp As Decimal
        listRodicov.Add(komponent.Oid, komponent.KatalogCisloNazov)

        For Each polKomp As tKomponentar In komponent.Komponenty
            If polKomp.Komponent Is Nothing Then Continue For
            If polKomp.AkaCena = eCenaKomponentu.Kalkulačná AndAlso ((polKomp.Komponent.Typ = eTypKarty.Výrobok Or polKomp.Komponent.Typ = eTypKarty.Sada) And polKomp.Komponent.Komponenty.Count > 0) Then
                lcenapodkomp = 0
                dajCenuZPodkomponent(polKomp.Komponent, listRodicov, lcenapodkomp)

            Else
                If polKomp.AkaCena = eCenaKomponentu.Pevná Then
                    lcenapodkomp = polKomp.CenaPevna
                Else
                    Me.CenyNaKarte.CenovaHladina = CType(polKomp.AkaCena, eCenoveHladiny)
                    Me.CenyNaKarte.SkladNeviazany = polKomp.Komponent.Sklad.Neviazany
                    lcenapodkomp = polKomp.Komponent?.PlatnaCena

                End If

            End If
            lCenaBezDph += lcenapodkomp * polKomp.Mnozstvo

        Next

        ' The card leaves the path on return, so it may still be priced again under a different
        ' branch.
        listRodicov.Remove(komponent.Oid)


    End Sub

    ''' <summary>
    ''' Takes the first reusable item from the pool, deletes its batches and removes it from the
    ''' list. Returns Nothing when the pool is empty.
    ''' </summary>
    Private Function DajNulovanuPolozku(list As List(Of tPolFS)) As tPolFS
        DajNulovanuPolozku = Nothing
        If list.Count > 0 Then
            DajNulovanuPolozku = list(0)
            Uow.Delete(DajNulovanuPolozku.Sarze)
            list.Remove(DajNulovanuPolozku)
        End If
    End Function

    ''' <summary>
    ''' Mirrors every item onto the counter-document. Counter items are found by ProtiOid. Existing
    ''' ones and their batches are first marked Nulovane, and filling an item clears the mark;
    ''' whatever stays marked is deleted afterwards. Returns early for a non-transfer type or a
    ''' counter-document marked ZdrojPrevodu.
    ''' </summary>
    Protected Overridable Sub SpracujPrevod(ProtiDok As tDokladPIVI)
        If Not Typ.JePrevod Then Exit Sub
        If ProtiDok.ZdrojPrevodu Then Exit Sub
        ' KorekciaVyroby is made equal on both documents, whichever side had it set.
        If KorekciaVyroby Then ProtiDok.KorekciaVyroby = True
        If ProtiDok.KorekciaVyroby Then KorekciaVyroby = True
        _textProtidokl = ProtiDok.Popis
        ' For an issue whose counter-document is a receipt, VyradZoSkladuProtidoklad makes the
        ' receipt call VyradZoSkladu before its header is filled.
        If TypeOf Me Is tDokladVI Then
            If TypeOf ProtiDok Is tDokladPI Then
                If CType(Me, tDokladVI).VyradZoSkladuProtidoklad Then ProtiDok.VyradZoSkladu()
            End If
        End If

        ' Marking every counter item and batch as Nulovane must precede the item loop, so that
        ' only items and batches not refreshed below remain marked.
        NaplnProtidoklad(ProtiDok)
        Dim Protipol As tPolFS
        For Each Protipol In ProtiDok.Polozky
            NulujPolozku(Protipol)
        Next
        For Each Pol As tPolFS In Polozky
            If Pol.Oid = Guid.Empty Then
                Pol.Oid = Guid.NewGuid()
            End If
            ' The counter item is the one whose ProtiOid equals this item's Oid, which is why the
            ' Oid is assigned first. Without a match, a new item is added.
            Protipol = CType(ProtiDok.Polozky.NajdiObjekt(CriteriaOperator.Parse("ProtiOid=?", Pol.Oid)), tPolFS)
            If Protipol Is Nothing Then
                Protipol = New tPolFS(Uow)
                ProtiDok.Polozky.Add(Protipol)
            End If
            If ProtidokladZmenaPredajnychCienNaKarte Then
                Protipol.ZmenaPredajnychCienNaKarte = True

            End If
            ' Movement-type code 251 fills the counter item from this item's Proti fields through
            ' NaplnProtipolozkuZameny; every other code mirrors quantities through
            ' NaplnProtipolozku.
            If Typ.TypPohybu.Kod = 251 Then
                Call NaplnProtipolozkuZameny(Protipol, Pol)
            Else

                Call NaplnProtipolozku(Protipol, Pol)
            End If
            Protipol.CisloPovodnejFA = _PomCislodDobroProtiDokl
        Next
        ' Every counter item now carries the credited-document number, so it is cleared for the
        ' next transfer.
        _PomCislodDobroProtiDokl = Nothing
        ' Packaging links need the ProtiOid links set in the loop, so they are copied only after
        ' all items are filled. Deleting unmarked leftovers follows.
        Call NaplnObalPolozky(ProtiDok)
        VymazNulovane(ProtiDok.Polozky)
        If Not ProtiDok.IsDeleted Then
            If Not ProtiDok.Validacia Then
                If ProtiDok.PoruseneKritickePravidla.Count > 0 Then
                    Throw New Exception(String.Format("{0}Protidoklad:{1}{2}", GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace, vbCrLf, ProtiDok.VratPorusenePravidlaKritickeTexty))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks a counter item and all its batches as not yet refreshed.
    ''' </summary>
    Private Sub NulujPolozku(Protipol As tPolFS)

        Protipol.Nulovane = True
        For Each sarza As tPolFsSarza In Protipol.Sarze
            sarza.Nulovane = True
        Next

    End Sub

    ''' <summary>
    ''' Deletes marked items and marked batches. They are first collected into lists and deleted
    ''' afterwards, so the enumerated collections do not change during the loops.
    ''' </summary>
    Private Sub VymazNulovane(ByVal ProtiPolozky As ObneDor.Fw.Data.XPCollectionSun)
        '--Zmazat nulovane polozky a sarze
        Dim NapVymaz As New List(Of tPolFS)
        Dim SarzeVym As New List(Of tPolFsSarza)
        For Each polP As tPolFS In ProtiPolozky
            If polP.Nulovane Then
                NapVymaz.Add(polP)
            End If
            'sarze
            For Each sar As tPolFsSarza In polP.Sarze
                If sar.Nulovane Then
                    SarzeVym.Add(sar)
                End If
            Next
        Next
        Uow.Delete(NapVymaz)

        Uow.Delete(SarzeVym)
    End Sub

    ''' <summary>
    ''' For each item with an ObalPolozka, links the item's counter item to the ObalPolozka's
    ''' counter item. Both are found through ProtiOid, so the items must already be mirrored.
    ''' </summary>
    Public Sub NaplnObalPolozky(protiDoklad As tDokladPIVI)
        For Each Pol As tPolFS In Polozky
            If Pol.ObalPolozka IsNot Nothing Then
                Dim Protipol As tPolFS = NajdiProtiPolozku(protiDoklad, Pol.ProtiOid)
                Dim ProtiObalpol As tPolFS = NajdiProtiPolozku(protiDoklad, Pol.ObalPolozka.ProtiOid)

                Protipol.ObalPolozka = ProtiObalpol
            End If
        Next
    End Sub

    ''' <summary>
    ''' Looks up a counter-document item by its own Oid; returns Nothing when none matches.
    ''' </summary>
    Private Function NajdiProtiPolozku(protiDoklad As tDokladPIVI, ProtiOid As Guid) As tPolFS
        Return CType(protiDoklad.Polozky.NajdiObjekt(CriteriaOperator.Parse("Oid=?", ProtiOid)), tPolFS)
    End Function

    ''' <summary>
    ''' Stores the credited-document Oid, the credited-document number and a description for the
    ''' next counter-document fill. The Oid is handed over and cleared by NaplnProtidoklad, and the
    ''' number is cleared by the transfer methods once copied into counter items. Both transfer
    ''' methods overwrite the text with the counter-document's description before filling.
    ''' </summary>
    Public Sub SetOidDobropisovanehoProtiDokl(loiddobrop As String, cisloPovodnejFAProtid As String, ltextProtidokl As String)
        _PomOidDobroProtiDokl = loiddobrop
        _PomCislodDobroProtiDokl = cisloPovodnejFAProtid
        _textProtidokl = ltextProtidokl
    End Sub


    Private _PomOidDobroProtiDokl As String
    Private _PomCislodDobroProtiDokl As String
    Private _textProtidokl As String
    ''' <summary>
    ''' Copies this document's header onto the counter-document with warehouses swapped: its Sklad
    ''' is this Protisklad and its Protisklad is this Sklad. A missing Typ.ProtiTyp throws an
    ''' exception. In a recalculation mode, on a type with NemenitVydajPodlaKomponentara, the header
    ''' is left unchanged.
    ''' </summary>
    Private Sub NaplnProtidoklad(ProtiPIVI As tDokladPIVI)


        If PrepocetCienVyrobnejVydajky <> ePrepocetCienVyrobnejVydajky.Neprebieha And Typ.NemenitVydajPodlaKomponentara Then
            Exit Sub
        End If
        If Typ.ProtiTyp IsNot Nothing Then
            ProtiPIVI.SetModified()
            ProtiPIVI.Typ = Typ.ProtiTyp
            If ProtiPIVI.Typ.HS IsNot Nothing Then
                ProtiPIVI.HS = ProtiPIVI.Typ.HS
            End If
            ProtiPIVI.Popis = Typ.ProtiTyp.Nazov
            ' The counter type's name is only the default description; stored nonempty text wins.
            If Not String.IsNullOrEmpty(_textProtidokl) Then ProtiPIVI.Popis = _textProtidokl
            ProtiPIVI.SetOidDobropisovanehoDokl(_PomOidDobroProtiDokl)
            ProtiPIVI.Dobropis = Dobropis
            _PomOidDobroProtiDokl = Nothing
            ProtiPIVI.DatumDanPln = DatumDanPln
            ProtiPIVI.Datum = Datum
            ProtiPIVI.Sklad = Protisklad
            ProtiPIVI.Protisklad = Sklad
            ProtiPIVI.Zamestnanec = Zamestnanec
            ProtiPIVI.Zariadenie = Zariadenie
            ProtiPIVI.Organizacia = Organizacia
            ProtiPIVI.FakturacnaAdresa = FakturacnaAdresa
            ProtiPIVI.AdresaDorucenia = AdresaDorucenia
            ProtiPIVI.Zakazka = Zakazka

            ProtiPIVI.VyrobnyPrikaz = VyrobnyPrikaz

            ' DL is copied except for NovyVyraditZoSkladu types and movement-type codes 153 and
            ' 253.
            If Not Typ.NovyVyraditZoSkladu AndAlso Typ.TypPohybu.Kod <> 153 AndAlso Typ.TypPohybu.Kod <> 253 Then
                ProtiPIVI.DL = DL
            End If
            ' HS rules run in order and later ones override earlier ones. Under
            ' HSNaSkladovychDokladoch this HS is used only when none came from the type. Under
            ' Dranoto the type's HS or this HS is used. Under AZ the target warehouse's HS wins
            ' when it has one.
            If ProtiPIVI.HS Is Nothing AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.HSNaSkladovychDokladoch Then
                ProtiPIVI.HS = HS
            End If
            If AplikaciaDataEcoSun.SpolocneAppData.Dranoto Then
                If ProtiPIVI.Typ IsNot Nothing AndAlso ProtiPIVI.Typ.HS IsNot Nothing Then
                    ProtiPIVI.HS = ProtiPIVI.Typ.HS
                Else
                    ProtiPIVI.HS = HS
                End If
            End If
            If oAplikaciaData.SpolocneAppData.AZ AndAlso Protisklad?.HS IsNot Nothing Then
                ProtiPIVI.HS = Protisklad.HS
            End If
            If (AplikaciaDataEcoSun.SpolocneAppData.Rallevik AndAlso VyrobnyPrikaz IsNot Nothing) Then
                ProtiPIVI.Poznamka = Poznamka
                ProtiPIVI.PoznamkaText = PoznamkaText
            End If
            If AplikaciaDataEcoSun.SpolocneAppData.Bratetra Then ProtiPIVI.PercentoPreZapoziku = PercentoPreZapoziku
        Else
            Throw New Exception(String.Format("{0}Typ dokladu {1} nemá nastavený protityp", GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace, Typ.Kod))
        End If
    End Sub

    ''' <summary>
    ''' Mirrors Pol onto its counter item. Properties are imported, the card with the same catalog
    ''' in Protisklad is assigned, quantities are swapped between receipt and issue, the two items
    ''' are cross-linked by Oid and the batches are copied with their sides swapped.
    ''' </summary>
    Private Sub NaplnProtipolozku(Protipol As tPolFS, Pol As tPolFS)
        Protipol.MaZmenyManualne = True
        ' Application logic is switched off while properties are imported and quantities are
        ' written; it is switched back on for the card, name and serial-number steps.
        Protipol.AplikacnaLogikaVypnuta = True
        Protipol.ImportPropertyFromPol(Pol, True)
        ' The InTransaction lookup also finds cards created but not yet saved in this unit of
        ' work, so repeated transfers reuse one new card.
        Protipol.SkladKarta = Uow.FindObject(Of tKarta)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Katalog=? and Sklad=?", Pol.SkladKarta?.Katalog, Protisklad))
        Protipol.AplikacnaLogikaVypnuta = False
        ' When the target warehouse has no card for the catalog, the source card is copied there
        ' with stock, reserved and ordered quantities set to zero.
        If Protipol.SkladKarta Is Nothing And Pol.SkladKarta IsNot Nothing Then
            Dim kartaSklad As tKarta
            kartaSklad = Pol.SkladKarta.Kopia(Pol.SkladKarta.Katalog, Protisklad)
            kartaSklad.Stav00 = 0
            kartaSklad.Rezervovane = 0
            kartaSklad.VolneObjd = 0
            Protipol.SkladKarta = kartaSklad
        End If
        Protipol.Nazov = Pol.Nazov
        If Pol.SkladKarta?.Katalog IsNot Nothing AndAlso Pol.SkladKarta.Katalog.MaVyrobneCisla Then
            Pol.ZrovnajVC(Protipol)
        End If
        Protipol.AplikacnaLogikaVypnuta = True
        ' Example: Pol received 5 gives a counter item issuing 5 and receiving 0. An item without
        ' receipt has its issue turned into a receipt.
        If Pol.Prijem <> 0 Then
            Protipol.Vydaj = Pol.Prijem
            Protipol.Vydaj_mj = Pol.Prijem_mj
            Protipol.Prijem = 0
            Protipol.Prijem_mj = 0
        Else
            Protipol.Prijem = Pol.Vydaj
            Protipol.Prijem_mj = Pol.Vydaj_mj
            Protipol.Vydaj = 0
            Protipol.Vydaj_mj = 0
        End If
        Protipol.AplikacnaLogikaVypnuta = False
        ' The two-way link is what SpracujPrevod uses to find this counter item again and what
        ' NaplnObalPolozky uses for packaging items.
        Protipol.ProtiOid = Pol.Oid
        Pol.ProtiOid = Protipol.Oid
        Protipol.Nulovane = False
        Dim sarza As tPolFsSarza
        ' New batch records are created on every fill. The ones from the previous fill stay marked
        ' Nulovane and are deleted by VymazNulovane.
        For Each ItmSarza As tPolFsSarza In Pol.Sarze
            sarza = New tPolFsSarza(Uow)
            sarza.Sarza = ItmSarza.Sarza
            sarza.Exspiracia = ItmSarza.Exspiracia
            sarza.UDI = ItmSarza.UDI
            sarza.Text1 = ItmSarza.Text1
            sarza.Text2 = ItmSarza.Text2
            sarza.Text3 = ItmSarza.Text3
            sarza.Text4 = ItmSarza.Text4
            sarza.PolFS = Protipol
            If ItmSarza.Prijem_mj <> 0 Then
                sarza.Vydaj_mj = ItmSarza.Prijem_mj
                sarza.Prijem_mj = 0
            Else
                sarza.Prijem_mj = ItmSarza.Vydaj_mj
                sarza.Vydaj_mj = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills a counter item for movement-type code 251 from Pol's Proti fields instead of mirroring
    ''' Pol: card, name and received quantity come from those fields, and the issue side is zeroed.
    ''' No batches are copied.
    ''' </summary>
    Private Sub NaplnProtipolozkuZameny(Protipol As tPolFS, Pol As tPolFS)
        Protipol.MaZmenyManualne = True
        Protipol.AplikacnaLogikaVypnuta = True
        Protipol.ImportPropertyFromPol(Pol, True)
        Protipol.AplikacnaLogikaVypnuta = False
        ' The card and name are set with application logic on; the quantity fields below are
        ' written with it off.
        Protipol.SkladKarta = Pol.SkladKartaProti
        Protipol.Nazov = Pol.SkladKartaProti.Katalog.Nazov
        Protipol.AplikacnaLogikaVypnuta = True
        Protipol.Prijem = Pol.PrijemProti
        Protipol.MJPV = Pol.MJPVProti
        Protipol.MJ = Pol.MJ
        ' With a second unit (MJPV) set, the received quantity in the base unit comes from
        ' Prijem_mjProti. Otherwise it equals PrijemProti.
        If Protipol.MJPV IsNot Nothing Then
            Protipol.Prijem_mj = Pol.Prijem_mjProti
        Else
            Protipol.Prijem_mj = Pol.PrijemProti
        End If
        Protipol.Vydaj = 0
        Protipol.Vydaj_mj = 0
        ' Under Torvenex, a SkladPozicieProti value on Pol creates a storage position record on
        ' the counter item, or updates the existing one, with Pol's issued quantity as received.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Torvenex Then
            If Pol.GetMemberValue("SkladPozicieProti") IsNot Nothing Then
                Dim poz As tPolFsSkladovaPozicia
                Dim spol As tPolFsSkladovaPozicia = Protipol.SkladovePozicie.Cast(Of tPolFsSkladovaPozicia).Where(Function(x) x.PolFS.Oid = Protipol.Oid).Select(Function(x) x).FirstOrDefault
                If spol Is Nothing Then
                    poz = New tPolFsSkladovaPozicia(Uow)
                    poz.PolFS = Protipol
                    poz.SkladovaPozicia = CType(Pol.GetMemberValue("SkladPozicieProti"), tSkladovaPozicia)
                    poz.Prijem_mj = Pol.Vydaj_mj
                    Protipol.SkladovePozicie.Add(poz)
                Else
                    spol.PolFS = Protipol
                    spol.Prijem_mj = Pol.Vydaj_mj
                End If
            End If
        End If
        Protipol.AplikacnaLogikaVypnuta = False
        ' A counter-document with movement-type code 151 takes Pol's average price as its price.
        If Protipol.DokladFS.Typ.TypPohybu.Kod = 151 Then
            Protipol.CenaBezDph = Pol.PriemernaCena
        End If
        Protipol.ProtiOid = Pol.Oid
        Pol.ProtiOid = Protipol.Oid
        Protipol.Nulovane = False

    End Sub


    ''' <summary>
    ''' Reacts to header changes: Typ fills default warehouses and the number, Datum renumbers a new
    ''' record, Sklad may fill HS, and DL sets or restores the number. The base handler always runs
    ''' last. With application logic off, only the base handler runs.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
#If DEBUG Then
        _Debug.StartTiming()
#End If
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
#If DEBUG Then
            _Debug.StopTiming("OnChanged", propertyName)
#End If
            Exit Sub
        End If

        ' A new record gets default warehouses from the type only where they are still empty.
        If propertyName = "Typ" Then
            If Me.NovyZaznam = True Then
                If Typ IsNot Nothing Then
                    If Sklad Is Nothing Then
                        Sklad = Uow.GetObjectByKey(Of tSklad)(Typ.SkladOid)
                    End If
                    If Protisklad Is Nothing Then
                        Protisklad = Uow.GetObjectByKey(Of tSklad)(Typ.ProtiSkladOid)
                    End If
                End If
            End If
            ' Returning to the previous type restores the previous number if it was nonzero;
            ' otherwise SetCislo assigns a new one.
            If newValue Is TypPred And CisloPred <> 0 Then
                Cislo = CisloPred
            Else
                SetCislo(CType(newValue, tDokladTyp), eNastav.CisloDL)
            End If
            If Not VypisInfoZmenaTypu Is Nothing Then
                VypisInfoZmenaTypu(False)
            End If
            EndEdit()
        End If
        If propertyName = "Datum" Then
            If Me.NovyZaznam = True Then
                SetCislo(Typ, eNastav.CisloDL)
                EndEdit()
            End If
        End If
        ' Under HSNaSkladovychDokladoch or AZ, the warehouse's HS is taken only when the document
        ' has no HS yet.
        If propertyName = "Sklad" Then
            If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.HSNaSkladovychDokladoch OrElse oAplikaciaData.SpolocneAppData.AZ Then
                If HS Is Nothing Then
                    If Sklad?.HS IsNot Nothing Then
                        HS = Sklad.HS
                    End If
                End If

            End If
        End If
        If propertyName = "DL" Then

            ' Returning DL to its previous value restores the previous number. Turning DL off
            ' clears the number unless the document was VyradenyZoSkladu. Turning it on assigns a
            ' number from NajdiMaxCisloDokladu only when the previous number was zero.
            If newValue = DLPred Then
                Cislo = CisloPred
            Else
                If newValue = False Then
                    If Me.VyradenyZoSkladu = False Then
                        Cislo = 0
                    End If
                Else
                    If CisloPred = 0 Then
                        Cislo = Me.NajdiMaxCisloDokladu("Cislo", "Datum", tDoklad.eAkyCiselnyRad.CiselnyRad)
                    End If
                End If
            End If
            EndEdit()

        End If
        MyBase.OnChanged(propertyName, oldValue, newValue)
#If DEBUG Then
        _Debug.StopTiming("OnChanged", propertyName)
#End If
    End Sub


    ''' <summary>
    ''' Both arguments are ignored. The number is always the one returned by NajdiMaxCisloDokladu
    ''' for the Cislo/Datum number series.
    ''' </summary>
    Public Overrides Sub SetCislo(lTyp As tDokladTyp, lNastavit As eNastav)
        Cislo = Me.NajdiMaxCisloDokladu("Cislo", "Datum", tDoklad.eAkyCiselnyRad.CiselnyRad)
    End Sub

    ''' <summary>
    ''' Number and description separated by one space.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Cislo.ToString + " " + Popis

        End Get
    End Property

End Class

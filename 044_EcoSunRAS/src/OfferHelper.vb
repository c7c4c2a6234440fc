' Imports a web offer into the ERP as a price-quote document (tDokladCP), or reports that it
' already exists. UlozCenovuPonuku opens one unit of work and fills the header. It then adds the
' customer and addresses through PridajOdberatela and the items through PridajPolozky and
' PridajPolozku, which find stock cards with DajKartuAjPreDalsieSklady. When splitting by stock is
' enabled, one item's quantity is spread over several warehouses using the shared fields Zostatok
' and Sklady, updated by DajVydaj. Totals are recalculated, a VAT correction line may be added,
' and changes are committed only when every step succeeded; results and errors return in one tuple
' that the helpers write into.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Reflection
Imports System.Web
Imports System.Web.Http
Imports System.Web.Http.Results
Imports System.Web.Http.Controllers
Imports System.Web.Http.Filters
Imports System.Net.Http
Imports System.Net.Http.Formatting

Public Class OfferHelper

#Region "Constructors"
  ''' <summary>
  ''' Only the id is kept here; the data environment and application data are resolved lazily on
  ''' first use.
  ''' </summary>
  Public Sub New(id As String)
    DpId = id
  End Sub
#End Region

#Region "Properties"
  Dim DpId As String
  Dim _dp As DatoveProstredie
  ''' <summary>
  ''' Resolved once from DpId and cached, so every later setting lookup in this instance reads the
  ''' same environment object.
  ''' </summary>
  Public ReadOnly Property dp As DatoveProstredie
    Get
      If _dp Is Nothing Then
        _dp = ApiHelper.DatoveProstredie(DpId)
      End If
      Return _dp
    End Get
  End Property
  Dim _aplikaciaData As AplikaciaDataEcosun
  ''' <summary>
  ''' Cached from dp on first access; each unit of work in UlozCenovuPonuku is created from this
  ''' object.
  ''' </summary>
  Private ReadOnly Property AplikaciaData As AplikaciaDataEcosun
    Get
      If _aplikaciaData Is Nothing Then
        _aplikaciaData = dp.GetAplikaciaData()
      End If
      Return _aplikaciaData
    End Get
  End Property
#End Region

#Region "UlozBlocAPolozky"


  ''' <summary>
  ''' The returned tuple wraps the same res and e instances that are filled along the way, and
  ''' helper methods report failures by writing into t.Item2. When the quote already exists nothing
  ''' is changed and ErrorCode is OrderExists; otherwise the quote is committed only if customer,
  ''' items and the optional correction all succeeded.
  ''' </summary>
  Public Function UlozCenovuPonuku(c As Offer) As Tuple(Of OfferWriteResult, ErrorResult)

    Dim e As New ErrorResult()
    Dim res As New OfferWriteResult()
    Dim t As Tuple(Of OfferWriteResult, ErrorResult) = New Tuple(Of OfferWriteResult, ErrorResult)(res, e)
    Dim ok As Boolean = True

    Using uow = New UnitOfWorkEcoSun(AplikaciaData)
      Dim cp As tDokladCP = Nothing
      ' Lookup is by OfferId first, then by VS_OBJ equal to OfferNumber; if both are empty cp
      ' stays Nothing and a new quote is built.
      If Not c.OfferId.IsEmpty() Then
        cp = uow.GetObjectByKey(Of tDokladCP)(c.OfferId)
      ElseIf Not ExtensionsString.IsEmpty(c.OfferNumber) Then
        cp = uow.FindObject(Of tDokladCP)(CriteriaOperator.Parse("VS_OBJ = ?", c.OfferNumber))
      End If
      Dim TypDokladu As tDokladTyp
      If cp Is Nothing Then
        cp = New tDokladCP(uow)
        ' Keeping the incoming id lets a repeated call with the same OfferId find this quote and
        ' take the OrderExists branch.
        If Not c.OfferId.IsEmpty() Then
          cp.Oid = c.OfferId

        Else
          cp.Oid = Guid.NewGuid()
        End If
        res.OasisOfferId = cp.Oid

        cp.VS_OBJ = c.OfferNumber

        TypDokladu = Nothing
        If ExtensionsString.IsNotEmpty(c.DocumentType) Then
          TypDokladu = DajTypDokladu(uow, c.DocumentType)
        End If
        ' The offer's own type code is tried first; if it matches no tDokladTyp.Kod, the
        ' configured import type is used, which may also be Nothing.
        If TypDokladu Is Nothing Then TypDokladu = DajTypDokladu(uow, dp.WebObchod.CpImpTypDokladu)

        ' nechame schvalne zapisat aj bez Typu dokladu 
        ' aby bolo možné zobrať cenovú ponuku do ERP narýchlo opraviť ju a uložiť

        c = OfferHelper.KonvertujObjektNaKorektneRetazne(Of Offer)(dp, c)

        cp.Typ = TypDokladu
        cp.Zdroj = eZdrojOBJD.EcoSunRAS

        ' Datum must be set before NastavKurz, because the exchange rate is looked up for this
        ' date.
        cp.Datum = c.Created

        cp.DatumPrevzatia = c.ExpeditionDate
        cp.Poznamka = Retazce.Text2Rtf(c.Comment)

        'meny
        If ExtensionsString.IsNotEmpty(c.Currency) OrElse (c.Currency IsNot Nothing AndAlso Not c.Currency = AplikaciaData.Nastavenia.Global.DomacaMena?.KodMeny) Then
          ' Currency setup runs when the offer carries a currency code; if that code is not found
          ' the quote stays in domestic currency.
          NastavKurz(c, cp)
        End If

        ' *******************************************
        ' ***** pridanie odberatela a adries, vytvorenie, modifikácia
        ' *******************************************

        ok = Me.PridajOdberatela(c, cp, t)


        Dim num As Integer = 0
        ' CInt of the enum always yields an integer, so FormaUhrady receives the numeric value of
        ' PaymentMethod.
        If Integer.TryParse(CStr(CInt(c.PaymentMethod)), num) Then
          cp.FormaUhrady = num
        End If
        If ExtensionsString.IsNotEmpty(c.DeliveryMethod) Then
          cp.Doprava = DataSpolFun.GetObject(Of tDoprava)("Nazov", c.DeliveryMethod, uow, True)
        End If
        If ExtensionsString.IsNotEmpty(c.ProfitCentreCode) Then
          cp.HS = DataSpolFun.GetObject(Of tHS)("Cislo", c.ProfitCentreCode, uow, False)
        End If
        ' The profit centre falls back to the customer's, which is why the customer is attached
        ' before this step.
        If cp.HS Is Nothing Then
          If cp.Organizacia?.HS IsNot Nothing Then
            cp.HS = cp.Organizacia.HS
          End If
        End If

        ' *******************************************
        ' ***** pridanie poloziek, výpočet                    
        ' *******************************************
        If Not Me.PridajPolozky(c, cp, t) Then
          ok = False
        End If

        ' The case description is taken from the first item, so this block depends on items having
        ' been added above.
        If dp.MelreZo Then
          Dim pripad As tPripad = New tPripad(uow)
          pripad.Typ = eTypPripadu.Servis
          pripad.Organizacia = cp.Organizacia
          pripad.Popis = cp.Polozky.Object(0).Nazov
          ' A fixed state key is tried first; if that record is missing, the first state whose
          ' Stav contains "Ponuka" is used.
          Dim gid As Guid = Guid.Parse("{6325AB76-8E03-46B5-BBF2-2917F86C494D}")
          pripad.Stav = uow.GetObjectByKey(Of tStavPripadu)(gid)
          If pripad.Stav Is Nothing Then
            pripad.Stav = (From x In New XPQuery(Of tStavPripadu)(uow) Where x.Stav.Contains("Ponuka")).FirstOrDefault
          End If
          pripad.SledovatAkoZakazku = True
          cp.Zakazka = pripad
        End If

        ' When anything failed, nothing is recalculated or committed, and the new objects are
        ' discarded with the unit of work.
        If ok Then

          ' *******************************************
          ' ***** prepočet a write
          ' *******************************************
          cp.Prepocet()

          ' The first recalculation produces cp.Zaklad and cp.Celkom to compare with the offer;
          ' the second includes the added correction line in the totals.
          If Me.TrebaKorekcnuPolozku(c, cp) Then
            If Not UrobKorekcnuPolozku(cp, c, t) Then
              ok = False
            Else
              cp.Prepocet()
            End If
          End If

          If ok Then
            uow.CommitChanges()
          End If
        End If

      Else
        ' Existing quote: only its id and number are reported, and the incoming offer is ignored.
        res.OasisOfferId = cp.Oid
        res.InternalOfferNumber = cp.Cislo.ToString
        e.ErrorCode = eErrorCode.OrderExists
        e.ErrorMessage = String.Format("Cenová ponuka {0}, Oid={1} nebola zapísaná, pretože už existuje", c.OfferNumber, cp.Oid.ToString)
      End If

      ' Set in both branches, so the caller always gets the document number of the quote found or
      ' created.
      res.InternalOfferNumber = cp.Cislo.ToString

    End Using

    Return t

  End Function

  ''' <summary>
  ''' Returns the first document type whose Kod equals the code, or Nothing when none matches.
  ''' </summary>
  Private Function DajTypDokladu(uow As UnitOfWorkEcoSun, typ As String) As tDokladTyp
    Dim result = (From t In uow.Query(Of tDokladTyp)()
                  Where t.Kod = typ
                  Select t).FirstOrDefault
    Return result
  End Function
  ''' <summary>
  ''' A rate of 0 is treated as no rate loaded for that date, so the rate list is reloaded once and
  ''' the lookup retried. If it is still 0, PridajPolozku skips the currency conversion because it
  ''' checks Kurz &gt; 0.
  ''' </summary>
  Private Sub NastavKurz(c As Offer, cp As tDokladCP)
    cp.Mena = cp.Uow.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny=?", c.Currency))
    If cp.Mena IsNot Nothing Then
      'meny
      cp.CudziaMena = True
      cp.ZadavatVCudzejMene = True
      cp.Kurz = cp.Mena.DajKurzPreDatum(cp.Datum)
      If cp.Kurz = 0 Then
        AplikaciaData.SpolocneAppDataEcoSun.NacitajKurzListok()
        cp.Kurz = cp.Mena.DajKurzPreDatum(cp.Datum)
      End If
    End If
  End Sub

  ' problémová cp je tá, ktorá má spolu zaokrúhlenia na inej strane ako DPH položky
  Private Function TrebaKorekcnuPolozku(c As Offer, cp As tDokladCP) As Boolean
    ' uvažujem len bezmenovú cp
    If cp.CudziaMena Then
      ' Foreign-currency quotes never get a correction line.
      Return False
    End If
    ' A zero offer total counts as not supplied and is ignored. Example: TotalPrice 100 and
    ' cp.Zaklad 99.99 gives True; TotalPrice 0 and TotalPriceVAT 0 always gives False.
    Dim result As Boolean = ((c.TotalPrice <> 0 And cp.Zaklad <> c.TotalPrice) Or (c.TotalPriceVAT <> 0 And cp.Celkom <> c.TotalPriceVAT))
    Return result
  End Function

  ''' <summary>
  ''' Stops at the first item that fails, leaving its error in t.Item2; lines already added are
  ''' never committed because the caller then skips the commit.
  ''' </summary>
  Private Function PridajPolozky(c As Offer, cp As tDokladCP, ByRef t As Tuple(Of OfferWriteResult, ErrorResult)) As Boolean
    For Each itm In c.Items
      ' k danej položke objednávky môže byť viac položiek CP
      If Not Me.PridajPolozku(c, itm, cp, t) Then
        Return False
      End If
    Next

    Return True

  End Function
  ''' <summary>
  ''' Per-item state shared by PridajPolozku, DajVydaj and DajKartuAjPreDalsieSklady: the quantity
  ''' still to allocate, and the warehouse numbers already fully used for this item.
  ''' </summary>
  Private Zostatok As Decimal
  Private Sklady As List(Of String)

  Private Function PridajPolozku(c As Offer, itm As OfferItem, cp As tDokladCP, ByRef t As Tuple(Of OfferWriteResult, ErrorResult)) As Boolean
    Dim uow = cp.Uow

    Dim pol As New tPolCPCD(uow)
    pol.SetDokladFenrevel(cp)


    ' With splitting on, the first search accepts only cards with positive stock, and the
    ' remainder and used-warehouse list are reset for this item.
    pol.SkladKarta = DajKartuAjPreDalsieSklady(itm, uow, Nothing, dp.WebObchod.CpImpRozdelitPodlaStavov)
    If dp.WebObchod.CpImpRozdelitPodlaStavov Then
      Zostatok = itm.Quantity
      Sklady = Nothing
    End If
    If pol.SkladKarta Is Nothing Then
      ' If no warehouse has stock, the card is searched again without the stock filter, so the
      ' item can still be placed.
      If dp.WebObchod.CpImpRozdelitPodlaStavov Then
        pol.SkladKarta = DajKartuAjPreDalsieSklady(itm, uow, Nothing, False)
      End If
    End If
    ' A missing card fails the whole offer with MissingProduct; the message names the configured
    ' import warehouse even if other warehouses were searched.
    If pol.SkladKarta Is Nothing Then
      t.Item2.ErrorCode = eErrorCode.MissingProduct
      t.Item2.ErrorMessage = String.Format("Nenájdená karta {0} v sklade {1}", itm.ProductCode, dp.WebObchod.CpImpSklad)
      Return False
    End If

    If pol.SkladKarta Is Nothing Then
      pol.SkladKarta = DajBodkovu(itm, uow)
    End If

    ' An empty product code takes the catalog number; otherwise the code is cut to the Cislo
    ' column size and re-encoded.
    If ExtensionsString.IsEmpty(itm.ProductCode) Then
      pol.Cislo = pol.Katalog.Cislo
    Else
      pol.Cislo = Left(itm.ProductCode, AplikaciaData.GetMaxPropertySize(GetType(tPol), "Cislo", False))
      pol.Cislo = DajKorektnyRetazec(pol.Cislo)
    End If

    ' With dp.Miverio set, the catalog name is always used, whatever name the offer sends.
    If ExtensionsString.IsEmpty(itm.ProductName) Or dp.Miverio Then
      pol.Nazov = pol.Katalog.Nazov

    Else

      pol.Nazov = Left(itm.ProductName, AplikaciaData.GetMaxPropertySize(GetType(tPol), "Nazov", False))
      pol.Nazov = DajKorektnyRetazec(pol.Nazov)

    End If
    pol.Nezaokruhlovat = True 'tu je už cena znížená na rovnakú cenu
    pol.MJ = pol.SkladKarta.Katalog.MJ
    ' With splitting, DajVydaj issues at most the stock available here. Example: quantity 10,
    ' stock 4 issues 4, leaves Zostatok 6 and records the warehouse so the loop below can add more
    ' lines.
    If (pol?.SkladKarta?.Sklad?.Cislo IsNot Nothing) AndAlso pol.Katalog IsNot Nothing AndAlso dp.WebObchod.CpImpRozdelitPodlaStavov Then
      pol = DajVydaj(pol)
    Else
      ' Without splitting, the full quantity goes on this line, and Zostatok is not set here, so
      ' the loop below does not run for this item.
      pol.Vydaj_mj = itm.Quantity
      pol.Vydaj = itm.Quantity
    End If

    ' Only a gross price and no document type: the document's VAT calculation is switched to
    ' eDphVypocet.Zdola.
    If itm.UnitPrice = 0 And Not itm.UnitPriceVAT = 0 And ExtensionsString.IsEmpty(c.DocumentType) Then
      ' vlozit dvera s bezdph položkami, nie projekty
      pol.DokladFenrevel.DphVypocet = eDphVypocet.Zdola
    End If
    ' *******************************************
    ' ***** ceny
    ' *******************************************

    If cp.CudziaMena Then
      ' Whichever price side the offer leaves at 0 is computed from the other side and the line's
      ' VAT rate. The currency prices are then converted with the document rate when one exists.
      pol.CmCenaBezDph = itm.UnitPrice
      pol.CmCenaDph = itm.UnitPriceVAT
      ' Gross only: the net price is computed from it. If both prices are 0, both helpers run on
      ' zeros.
      If itm.UnitPrice = 0 Then
        PrepoctyOasis.VypocitajCenyZhora(pol.CmCenaBezDph, pol.CmCenaDph, pol.DphSadzba, eCharakterCeny.Maloobchodná, 999, False)
      End If
      If itm.UnitPriceVAT = 0 Then
        PrepoctyOasis.VypocitajCenyZdola(pol.CmCenaBezDph, pol.CmCenaDph, pol.DphSadzba, eCharakterCeny.Veľkoobchodná, 999, False)
      End If
      If cp.Kurz > 0 Then
        cp.PrepocetPolozkyKurz(pol)
      End If
    Else
      ' Same price completion as the currency branch, but on the domestic price fields and without
      ' conversion.
      pol.CenaBezDph = itm.UnitPrice
      pol.CenaDph = itm.UnitPriceVAT
      If itm.UnitPrice = 0 Then
        PrepoctyOasis.VypocitajCenyZhora(pol.CenaBezDph, pol.CenaDph, pol.DphSadzba, eCharakterCeny.Maloobchodná, 999, False)
      End If
      If itm.UnitPriceVAT = 0 Then
        PrepoctyOasis.VypocitajCenyZdola(pol.CenaBezDph, pol.CenaDph, pol.DphSadzba, eCharakterCeny.Veľkoobchodná, 999, False)
      End If
    End If

    Dim poznamka = itm.Comment
    If ExtensionsString.IsNotEmpty(poznamka) Then
      poznamka = DajKorektnyRetazec(poznamka)
      pol.Poznamka = Retazce.Text2Rtf(poznamka)
    End If

    ' Rounding is suppressed only while prices are assigned, and switched back on before the line
    ' generates its sets.
    pol.Nezaokruhlovat = False

    ' A card-price holder is created when missing, before GenerujSady runs on the line.
    If pol.DokladFenrevelShop.CenyNaKarte Is Nothing Then
      pol.DokladFenrevelShop.CenyNaKarte = New CenyNaKarte(False)
    End If
    pol.GenerujSady()

    ' Dalšie vydajky.
    Do While Zostatok > 0
      Dim polnew As New tPolCPCD(uow)
      polnew.SkladKarta = DajKartuAjPreDalsieSklady(itm, uow, Sklady, True)
      If polnew.SkladKarta Is Nothing Then
        ' Žiadny ďalší sklad nemá položku na sklade,
        ' musím pridať poslednej položke zostatok
        ' Aj keď bude zostatok aj záporný.
        If pol.SkladKarta IsNot Nothing Then
          ' The remainder is added to Vydaj of the item's first line only; Vydaj_mj is left
          ' unchanged.
          pol.Vydaj += Zostatok
        End If
        polnew = Nothing
        Zostatok = 0
        Exit Do
      End If
      polnew.SetDokladFenrevel(cp)
      ' Prices, VAT rate, name, unit and note are copied from the first line so that every split
      ' line has the same pricing; Cislo is not copied.
      polnew.CenaBezDph = pol.CenaBezDph
      polnew.CenaDph = pol.CenaDph
      polnew.DphSadzba = pol.DphSadzba
      polnew.CmCenaBezDph = pol.CmCenaBezDph
      polnew.CmCenaDph = pol.CmCenaDph
      polnew.Nazov = pol.Nazov
      polnew.MJ = pol.MJ
      polnew.Poznamka = pol.Poznamka
      polnew = DajVydaj(polnew)
      If polnew.DokladFenrevelShop.CenyNaKarte Is Nothing Then
        polnew.DokladFenrevelShop.CenyNaKarte = New CenyNaKarte(False)
      End If
      polnew.GenerujSady()
    Loop

    Return True
  End Function
  ''' <summary>
  ''' Available stock is DisponibilnyStav when dp.Kts is set, otherwise Stav. Equal stock goes to
  ''' the second branch: stock 6 with remainder 6 issues 6, sets Zostatok to 0 and still records the
  ''' warehouse.
  ''' </summary>
  Private Function DajVydaj(pol As tPolCPCD) As tPolCPCD
    Dim vydaj As Decimal
    If dp.Kts Then
      vydaj = pol.SkladKarta.DisponibilnyStav
    Else
      vydaj = pol.SkladKarta.Stav
    End If
    If vydaj > Zostatok Then
      pol.Vydaj_mj = Zostatok
      pol.Vydaj = Zostatok
      Zostatok = 0
    Else
      If Sklady Is Nothing OrElse Sklady.Count = 0 Then
        Sklady = New List(Of String)
      End If
      Sklady.Add(pol.SkladKarta.Sklad.Cislo)
      pol.Vydaj_mj = vydaj
      pol.Vydaj = vydaj
      Zostatok -= vydaj
    End If
    Return pol
  End Function

  ''' <summary>
  ''' Walks the public properties by reflection: each non-empty String is re-encoded, and each
  ''' property declared as Object is processed recursively. Properties of any other declared type
  ''' are left untouched, and the same object is returned.
  ''' </summary>
  Public Shared Function KonvertujObjektNaKorektneRetazne(Of t)(ByVal dp As DatoveProstredie, ByVal o As t) As t
    Dim properties() As PropertyInfo = o.GetType().GetProperties()
    For Each info As System.Reflection.PropertyInfo In properties

      If info.PropertyType Is GetType(String) Then
        Dim v = info.GetValue(o)
        If v IsNot Nothing AndAlso TypeOf v Is String AndAlso Not CType(v, String).ToString = String.Empty Then


          Dim result As String
          result = DajKorektnyRetazec(dp, v.ToString())

          info.SetValue(o, result)
        End If
      ElseIf info.PropertyType Is GetType(Object) Then
        Dim v = info.GetValue(o)
        If v IsNot Nothing AndAlso TypeOf v Is Object Then
          Dim objVal = KonvertujObjektNaKorektneRetazne(Of Object)(dp, CType(v, Object))
          info.SetValue(o, objVal)
        End If
      End If
    Next

    Return o
  End Function

  ''' <summary>
  ''' Only with the UTF_CP1250 setting is the text turned into UTF-8 bytes, converted to code page
  ''' 1250 and decoded back. Characters that code page cannot hold are replaced by the encoding's
  ''' fallback. Null or empty input is returned unchanged.
  ''' </summary>
  Public Shared Function DajKorektnyRetazec(ByVal dp As DatoveProstredie, ByVal retazec As String) As String
    Dim vysledok As String = retazec
    If String.IsNullOrEmpty(vysledok) Then
      Return vysledok
    End If

    If dp.KonverziaKodovania = eKonverziaKodovania.UTF_CP1250 Then
      Dim utf8 As System.Text.Encoding = System.Text.Encoding.UTF8
      Dim win1250 = System.Text.Encoding.GetEncoding(1250)
      Dim utf8Bytes As Byte() = utf8.GetBytes(retazec)
      Dim win1250Bytes As Byte() = System.Text.Encoding.Convert(utf8, win1250, utf8Bytes)
      vysledok = win1250.GetString(win1250Bytes)
    End If
    Return vysledok
  End Function

  ''' <summary>
  ''' Instance shortcut that applies this helper's own data environment.
  ''' </summary>
  Private Function DajKorektnyRetazec(ByVal retazec As String) As String
    Return DajKorektnyRetazec(dp, retazec)
  End Function

  ''' <summary>
  ''' Search order: discount items use the non-stock discount card in the import warehouse. Other
  ''' items are looked up by ProductId in the item's StockCode, then the import warehouse, then each
  ''' extra warehouse in listed order. The same sequence by ProductCode follows. Warehouses in
  ''' Sklady are skipped, and KladnyStav adds a positive-stock condition. When fo is Nothing, the
  ''' combined criteria is just the product and warehouse condition.
  ''' </summary>
  Private Function DajKartuAjPreDalsieSklady(itm As OfferItem, uow As UnitOfWorkEcoSun, Optional Sklady As List(Of String) = Nothing, Optional KladnyStav As Boolean = False) As tKarta
    Dim kc As tKarta = Nothing
    Dim fo As CriteriaOperator = Nothing
    If KladnyStav Then
      If dp.Kts Then
        fo = CriteriaOperator.Parse("DisponibilnyStav>0")
      Else
        fo = CriteriaOperator.Parse("Stav>0")
      End If

    End If

    Dim liSklady As List(Of String) = New List(Of String)
    If ExtensionsString.IsNotEmpty(dp.WebObchod.CpImpDalsieSklady) Then
      ' The setting is a semicolon list with each entry trimmed, so "A; B" gives the warehouses A
      ' and B.
      Dim pole As String() = dp.WebObchod.CpImpDalsieSklady.Split(";"c)
      liSklady = pole.Select(Function(x) Trim(x)).ToList
    End If

    ' When the import warehouse is already in Sklady, kc stays Nothing here and the ProductCode
    ' searches below still run.
    If itm.IsDiscount And ExtensionsString.IsNotEmpty(dp.WebObchod.CisloNeskladKartyPreZlavy) Then
      If Sklady Is Nothing OrElse Not Sklady.Contains(dp.WebObchod.CpImpSklad) Then
        kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", dp.WebObchod.CisloNeskladKartyPreZlavy, dp.WebObchod.CpImpSklad))
      End If
    Else
      If ExtensionsString.IsNotEmpty(itm.StockCode) Then
        If Sklady Is Nothing OrElse Not Sklady.Contains(itm.StockCode) Then
          kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, itm.StockCode) And fo)
        End If
      End If
      If kc Is Nothing Then
        If Sklady Is Nothing OrElse Not Sklady.Contains(dp.WebObchod.CpImpSklad) Then
          kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, dp.WebObchod.CpImpSklad) And fo)
        End If
      End If
      If kc Is Nothing AndAlso liSklady IsNot Nothing AndAlso liSklady.Count > 0 Then
        For Each x In liSklady.Where(Function(s) Sklady Is Nothing OrElse Not Sklady.Contains(s))
          kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, x) And fo)
          If kc IsNot Nothing Then
            Return kc
          End If
        Next
      End If

    End If


    If kc Is Nothing And ExtensionsString.IsNotEmpty(itm.StockCode) Then
      If Sklady Is Nothing OrElse Not Sklady.Contains(itm.StockCode) Then
        kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, itm.StockCode) And fo)
      End If
    End If
    If kc Is Nothing Then
      If Sklady Is Nothing OrElse Not Sklady.Contains(dp.WebObchod.CpImpSklad) Then
        kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, dp.WebObchod.CpImpSklad) And fo)
      End If
    End If
    If kc Is Nothing AndAlso liSklady IsNot Nothing AndAlso liSklady.Count > 0 Then
      For Each x In liSklady.Where(Function(s) Sklady Is Nothing OrElse Not Sklady.Contains(s))
        kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, x) And fo)

        If kc IsNot Nothing Then
          Return kc
        End If

      Next


    End If

    Return kc
  End Function

  ''' <summary>
  ''' Same search order as DajKartuAjPreDalsieSklady for an order item, but with no excluded
  ''' warehouses, no stock filter and no extra warehouses.
  ''' </summary>
  Private Function DajKartu(itm As OrderItem, uow As UnitOfWorkEcoSun) As tKarta

    Dim kc As tKarta = Nothing

    If itm.IsDiscount And ExtensionsString.IsNotEmpty(dp.WebObchod.CisloNeskladKartyPreZlavy) Then
      kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", dp.WebObchod.CisloNeskladKartyPreZlavy, dp.WebObchod.CpImpSklad))

    Else

      If ExtensionsString.IsNotEmpty(itm.StockCode) Then
        kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, itm.StockCode))
      End If

      If kc Is Nothing Then
        kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Cislo=?", itm.ProductId, dp.WebObchod.CpImpSklad))
      End If
    End If

    If kc Is Nothing And ExtensionsString.IsNotEmpty(itm.StockCode) Then
      kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, itm.StockCode))
    End If
    If kc Is Nothing Then
      kc = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", itm.ProductCode, dp.WebObchod.CpImpSklad))
    End If


    Return kc
  End Function

  ''' <summary>
  ''' Returns the card whose catalog number is "." in the import warehouse, or Nothing.
  ''' </summary>
  Private Function DajBodkovu(itm As OfferItem, uow As UnitOfWorkEcoSun) As tKarta

    Dim kc As tKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", ".", dp.WebObchod.CpImpSklad))


    Return kc
  End Function
  ''' <summary>
  ''' Reuses the catalog entry with the item's ProductId, or creates one with the standard VAT rate
  ''' valid now. It always creates a new stock card in the import warehouse, inside the caller's
  ''' unit of work and without committing.
  ''' </summary>
  Private Function PridajKartu(itm As OrderItem, uow As UnitOfWorkEcoSun) As tKarta

    Dim kt As tKatalog = uow.GetObjectByKey(Of tKatalog)(itm.ProductId)
    If kt Is Nothing Then
      kt = New tKatalog(uow)
      kt.Oid = itm.ProductId
      kt.Cislo = itm.ProductCode
      kt.Nazov = itm.ProductName
      ' Dph sadzba predpokladame normalnu
      kt.DphSadzba = tDphSadzba.DajPlatnuSadzbu(eDphTyp.Základná, Now, uow)
    End If

    Dim kc As New tKartaSkladova(uow)
    kc.Katalog = kt
    kc.Sklad = (From s In uow.Query(Of tSklad)() Where s.Cislo = dp.WebObchod.CpImpSklad).FirstOrDefault


    Return kc
  End Function
#End Region


#Region "Uprava korekcnej polozky"

#Region "nastavit korektnu korekcnu polozku"
  ''' <summary>
  ''' Copies the first VAT line, zeroes its pre-deduction and report amounts, and sets the totals to
  ''' the difference from the offer. Example: TotalPrice 100 against cp.Zaklad 99.98 and
  ''' TotalPriceVAT 120 against cp.Celkom 119.97 gives Zaklad 0.02, Celkom 0.03 and Dph 0.01.
  ''' </summary>
  Private Function UrobKorekcnuPolozku(cp As tDokladCP, c As Offer, ByRef t As Tuple(Of OfferWriteResult, ErrorResult)) As Boolean

    ' With no VAT lines the quote is still written; the OK code carries only an explanatory
    ' message.
    If cp.DphPolozky.Count = 0 Then

      t.Item2.ErrorCode = eErrorCode.OK
      t.Item2.ErrorMessage = String.Format("Cenová ponuka bola zapísaná, ale generovanie korekčnej položky zlyhalo: Neexistujú položky DPH")
      Return True
    End If
    Dim polVeta As tDphNedanova = CType(cp.DphPolozky(0), tDphNedanova)
    Dim pol As tDphBase
    pol = New tDphNedanova(cp.Uow)

    pol.ImportPropertyFrom(polVeta)

    pol.ZakladPredOdpoctom = 0
    pol.DphPredOdpoctom = 0
    pol.CelkomPredOdpoctom = 0

    pol.ZakladVykaz = 0
    pol.DphVykaz = 0
    pol.CelkomVykaz = 0

    ' A zero offer total means it was not supplied, so that side of the correction stays 0.
    If c.TotalPrice = 0 Then
      pol.Zaklad = 0
    Else
      pol.Zaklad = c.TotalPrice - cp.Zaklad
    End If
    If c.TotalPriceVAT = 0 Then
      pol.Celkom = 0
    Else
      pol.Celkom = c.TotalPriceVAT - cp.Celkom
    End If

    pol.Dph = pol.Celkom - pol.Zaklad

    pol.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia
    cp.DphPolozky.Add(pol)

    ' A large difference does not stop the write: the code stays OK and only a warning message is
    ' set.
    If Math.Abs(pol.Celkom) > 2 Or Math.Abs(pol.Zaklad) > 1 Then
      t.Item2.ErrorCode = eErrorCode.OK
      t.Item2.ErrorMessage = String.Format("Rozdiel v sume cenovej ponuky je väčší ako 1 €")
    End If

    Return True

  End Function
#End Region
#End Region

#Region "pridanie odberatela a adries, vytvorenie, modifikácia"

  ''' <summary>
  ''' Fails only when the offer has no customer. If the customer cannot be created or updated, it
  ''' still returns True and address handling is skipped. The billing address falls back to the
  ''' customer's own, and the delivery address falls back to billing.
  ''' </summary>
  Private Function PridajOdberatela(o As Offer, cp As tDokladCP, t As Tuple(Of OfferWriteResult, ErrorResult)) As Boolean

    Dim c = o.Customer
    Dim uow = cp.Uow
    Dim odberatel As tOrganizacia = Nothing

    Dim prevadzka As tPrevadzka = Nothing

    If c IsNot Nothing Then
      odberatel = CustomerHelper.VytvorAktualizujZakaznika(c, uow, dp, Nothing, Nothing, Nothing, cp, t)
      cp.Organizacia = odberatel
      If odberatel IsNot Nothing Then
        If o.BillingAddress Is Nothing Then
          ' niekedy nemáme 
          cp.FakturacnaAdresa = odberatel.FakturacnaAdresa
        Else
          cp.FakturacnaAdresa = CustomerHelper.PridajAdresu(uow, odberatel, o.BillingAddress, True, dp)
        End If

        If o.ShippingAddress IsNot Nothing Then

          cp.AdresaDorucenia = CustomerHelper.PridajAdresu(uow, odberatel, o.ShippingAddress, False, dp)
        Else
          cp.AdresaDorucenia = cp.FakturacnaAdresa
        End If
        ' ja potrebujem preptat IC DPH
        cp.ICDPH = odberatel.ICDPH

        Dim adresaDorucenia As tAdresa = Nothing

        prevadzka = CustomerHelper.VytvorAktualizujPrevadzkuCP(o.Consignee, odberatel, dp, adresaDorucenia, cp)

        cp.Prevadzka = prevadzka

        ' An address left in adresaDorucenia by the consignee step overrides the delivery address
        ' chosen above.
        If adresaDorucenia IsNot Nothing Then

          cp.AdresaDorucenia = adresaDorucenia

        End If
      End If
      Return True
    Else
      Return False
    End If


  End Function
  Private Function DajNazovzOsoby(p As Person) As String
    ' Joins the non-empty parts with a trailing space each and appends TitleSuffix as is. Example:
    ' prefix "Ing.", names "A" and "B", suffix "" gives "Ing. A B ".
    Return CStr(If(ExtensionsString.IsEmpty(p.TitlePrefix), "", p.TitlePrefix + " ")) + CStr(If(ExtensionsString.IsEmpty(p.FirstName), "", p.FirstName + " ")) + CStr(If(ExtensionsString.IsEmpty(p.LastName), "", p.LastName + " ")) + p.TitleSuffix
  End Function

  ''' <summary>
  ''' Searches the addresses of all the customer's establishments for the Oid equal to AddressId,
  ''' returning the first match or Nothing.
  ''' </summary>
  Private Shared Function DajDorucovaciuAdresu(oAdr As CustomerAddress, odberatel As tOrganizacia) As tAdresa
    Dim adr As tAdresa = Nothing
    For Each pre As tPrevadzka In odberatel.Prevadzky
      adr = (From a As tAdresa In pre.Adresy Where a.Oid = oAdr.AddressId Select a).FirstOrDefault
      If adr IsNot Nothing Then
        Return adr
      End If
    Next

    Return adr

  End Function
#End Region

End Class

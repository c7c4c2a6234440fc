' Works out the price of a stock card (tKarta) or catalogue item (tKatalog) for a chosen price
' level, VAT mode, date, currency, warehouse and customer, and decides whether a price-list price
' replaces it. The setters only set the dirty flags MamZmenuPoli and MamZmenuPoliCennikov. The
' next DajPlatnuCenu* or DajPlatnuCenuCennikovu call then rebuilds the cached field names
' (PripravPoliaPreCenuKarty) or the selected price lists (PripravPoliaPreCenuCennikovuKarty_Core).
' DajNajlepsiuCenu chains these calls. State passes between them through MalCenuCennikovu,
' PouzitaCenaZCennika, lCenaZKarty and BolaUplatnenaOdberatelskaZlava, so the call order matters.
' Nested classes hold the selected lists and plain snapshots of price lists and their organisation
' links.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class CenyNaKarte
  Implements IDisposable
#Region "Public variables"
#Region "Interface premenné"

  ''' <summary>
  ''' Incremented by each DajPlatnuCenu, DajPlatnuCenuBez and DajPlatnuCenuS call; the next field
  ''' counts DajPlatnuCenuCennikovu calls.
  ''' </summary>
  Public PocetOsloveni As Integer = 0
  Public PocetOsloveniCennikov As Integer = 0

#End Region
#Region "Interface Property"
  ''' <summary>
  ''' Each instance gets a new Guid in the constructor; Clone copies it, so a clone shares the same
  ''' value.
  ''' </summary>
  Private _oidobjektu As Guid
  Public Property Oidobjektu As Guid
    Get
      Return _oidobjektu
    End Get
    Set(value As Guid)
      _oidobjektu = value
    End Set
  End Property
#End Region
#Region "Interface Metódy"
  Public Sub New(Optional ByVal lPotlacitNastavenieGridu As Boolean = False)
    PotlacitNastavenieGridu = lPotlacitNastavenieGridu

    Oidobjektu = Guid.NewGuid()
  End Sub
#End Region
#End Region
#Region "Private variables"
#Region "Premenné ceny"
  ''' <summary>
  ''' Starts at Cena_1 and the setter ignores equal values, so assigning Cena_1 to a new instance
  ''' does not raise MamZmenuPoli.
  ''' </summary>
  Dim _CenovaHladina As eCenoveHladiny = eCenoveHladiny.Cena_1
  ''' <summary>
  ''' Dirty flags. The first forces the field names to be rebuilt; the second forces the selected
  ''' price lists to be rebuilt. Each is cleared by the method that does the rebuild.
  ''' </summary>
  Protected MamZmenuPoli As Boolean = False
  Protected MamZmenuPoliCennikov As Boolean = False
  ''' <summary>
  ''' Property names read via GetMemberValue, filled by PripravPoliaPreCenuKarty: CenaPole follows
  ''' CenaVypocet, CenaPoleBez is the net field, CenaPoleS the gross one.
  ''' </summary>
  Protected CenaPole As String = String.Empty
  Protected CenaPoleBez As String = String.Empty
  Protected CenaPoleS As String = String.Empty
  ''' <summary>
  ''' Name of the validity-date field; when empty, the dated branches of DajPlatnuCenu* return 0.
  ''' </summary>
  Public DatumPole As String = String.Empty
#End Region
#Region "Premenné cennikov"
  ''' <summary>
  ''' Price lists that DajPlatnuCenuCennikovu compares, rebuilt by
  ''' PripravPoliaPreCenuCennikovuKarty_Core or replaced by ChcemVlastnyCennik.
  ''' </summary>
  Public ZoznamVybranychCennikov As List(Of CennikItem)
  ''' <summary>
  ''' Describes the card or catalogue price itself. It is created only by PripravPoliaPreCenuKarty,
  ''' and the DajPlatnuCenu* methods write into it, so that method must have run before them.
  ''' </summary>
  Public lCenaZKarty As CennikItem
  Dim xpCennika As XPQuery(Of tCennik)
  ''' <summary>
  ''' True when the selected list is non-empty; when False, DajPlatnuCenuCennikovu returns 0 at
  ''' once.
  ''' </summary>
  Protected mamCenniky As Boolean = False
  ''' <summary>
  ''' Set by ChcemVlastnyCennik so that DajPlatnuCenuCennikovu keeps that single list instead of
  ''' rebuilding from the database.
  ''' </summary>
  Protected JeVlastnyCennik As Boolean
  Public KodMenyZaCenu As String = String.Empty
  ''' <summary>
  ''' Currency filter for price lists; Guid.Empty means only lists without a currency qualify.
  ''' </summary>
  Public OidMenyZaCenu As Guid = Guid.Empty
  ''' <summary>
  ''' Becomes "S" when the price valid for ZaDatum is the one stored before a future-dated change.
  ''' </summary>
  Protected PridavokSCena As String = String.Empty
  Protected HodnotaCena As Decimal = 0
  Protected HodnotaCenaCennikova As Decimal = 0
  Protected DatumPlatCena As Date
#End Region
#Region "Premenné pre eShop"
  ''' <summary>
  ''' When False, price lists flagged LenPreEShop are dropped from the selection.
  ''' </summary>
  Public RezimEshop As Boolean = False
  ''' <summary>
  ''' Customer discount in percent, e.g. 10 means the price is multiplied by 0.9.
  ''' </summary>
  Public OdberatelskaZlava As Decimal = 0
#End Region
#Region "Category and supplier based Premenné"
  ''' <summary>
  ''' Discount percentages keyed by card group Oid and by catalogue Oid, read by
  ''' DajTovarovoOdberatelskaZlava.
  ''' </summary>
  Private tovarovoOdberatelskeZlavyByKartaSkupinaOid As Dictionary(Of Guid, decimal) = new Dictionary(Of Guid, decimal)
  Private tovarovoOdberatelskeZlavyByKatalogOid As Dictionary(Of Guid, decimal) = new Dictionary(Of Guid, decimal)
#End Region
#Region "PrivateFunctions"
  ''' <summary>
  ''' Applies the product discount and then the customer discount multiplicatively, not additively.
  ''' Example: 100 with 10 % product and 5 % customer discount gives 100·0.9 = 90, then 90·0.95 =
  ''' 85.5. The price is returned unchanged when the catalogue has NieZlavy set.
  ''' </summary>
  Public Function DajVyslednaCenaPoZlavach(kartaSkladova As tKartaSkladova, najlepsiaCena As Decimal) As Decimal
    Dim vyslednaCena As Decimal = najlepsiaCena

    If kartaSkladova.Katalog.NieZlavy Then
      Return najlepsiaCena
    End If

    Dim znizitCenuZL = Sub(zlava As Decimal)
                         ' Zero or negative percentages leave the price untouched.
                         If zlava > 0 Then
                           vyslednaCena *= 1 - (zlava / 100)
                         End If
                       End Sub

    Dim surpressTovarovaZlava As Boolean = False

    ' When the best price came from a price list (origin text contains "Cenník") and the global
    ' setting UplatTOZNaIndCennik is False, only the customer discount is applied.
    If kartaSkladova?.NajCenaPovod?.Contains("Cenník") = True AndAlso
        kartaSkladova?.Uow?.AplikaciaDataEcoSun?.Nastavenia?.GlobalOasis?.UplatTOZNaIndCennik = False Then
      surpressTovarovaZlava = True
    End If

    If Not surpressTovarovaZlava Then
      znizitCenuZL(DajTovarovoOdberatelskaZlava(kartaSkladova))
    End If

    znizitCenuZL(OdberatelskaZlava)

    Return vyslednaCena
  End Function

  ''' <summary>
  ''' Global setting that makes DajNajlepsiuCenu and DajPlatnuCenuCennikovu prefer a customer price
  ''' list even when it is not cheaper.
  ''' </summary>
  Protected Function VzdyIndividualnaCena(ByVal uow As UnitOfWorkEcoSun) As Boolean
    Return uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PonukatVzdyCenuIndZakCennika
  End Function

  ''' <summary>
  ''' Global setting that makes DajNajlepsiuCenu prefer a general price-list price even when it is
  ''' not cheaper.
  ''' </summary>
  Protected Function VzdyVseobecnyCennik(ByVal uow As UnitOfWorkEcoSun) As Boolean
    Return uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PonukatVzdyCenuVseobecCennika
  End Function
#End Region
#Region "Premenné pre eshop"
  Private _ZakazZmenySkladu As Boolean
  Private _PotlacitNastavenieGridu As Boolean
#End Region
#End Region
#Region "Private properties"
#End Region
#Region "Get/Set methods"
#Region "Property GetSet - ceny"
  ''' <summary>
  ''' Changing the level invalidates the cached field names, because they contain the level number.
  ''' </summary>
  Public Property CenovaHladina As eCenoveHladiny
    Get
      Return _CenovaHladina
    End Get
    Set
      If _CenovaHladina = Value Then Exit Property
      _CenovaHladina = Value
      MamZmenuPoli = True
    End Set
  End Property
  ''' <summary>
  ''' Builds the property path of the current price field, for use in a lookup. It rebuilds the
  ''' field names on every call. Example: level Cena_2 with Zhora gives "Katalog.CenaDph2" for a
  ''' bound warehouse and "CenaDph2Neviazana" for an unbound one. Skladová, Kalkulačná and
  ''' Žiadna_cena always use the catalogue path.
  ''' </summary>
  Public Function DajPoleCenyPreLookupPol(ByVal sklad As tSklad) As String
    If sklad Is Nothing Then Return Nothing
    Call PripravPoliaPreCenuKarty(sklad.Uow)
    Dim pNazov As String = Me.CenaPole
    ' CenaPole stays empty until some branch of PripravPoliaPreCenuKarty has set it; Nothing is
    ' returned then.
    If pNazov.IsEmpty Then
      Return Nothing
    Else
      If sklad.Neviazany = False Or
        Me.CenovaHladina = eCenoveHladiny.Skladová Or Me.CenovaHladina = eCenoveHladiny.Kalkulačná Or Me.CenovaHladina = eCenoveHladiny.Žiadna_cena Then
        pNazov = "Katalog." & CenaPole
      Else
        pNazov = (CenaPole & "Neviazana")
      End If
      Return pNazov
    End If
  End Function
#End Region
#Region "Property GetSet - eShop"
  Public Property ZakazZmenySkladu As Boolean
    Get
      Return _ZakazZmenySkladu
    End Get
    Set
      _ZakazZmenySkladu = Value
    End Set
  End Property
  Public Property PotlacitNastavenieGridu As Boolean
    Get
      Return _PotlacitNastavenieGridu
    End Get
    Set
      _PotlacitNastavenieGridu = Value
    End Set
  End Property

#End Region
#End Region
#Region "Premenné pre ceny"
#Region "Premenné pre globalne nastavenia"
  Private _CenaVypocet As eDphVypocet
#End Region
#End Region

#Region "Get/Set methods"
#Region "Property GetSet - Globalné nastavenia"
  ''' <summary>
  ''' Affects both the field names (CenaDph vs CenaBezDph) and the column read from price-list
  ''' items, so it marks both caches dirty.
  ''' </summary>
  Public Property CenaVypocet As eDphVypocet
    Get
      Return _CenaVypocet
    End Get
    Set
      If _CenaVypocet = Value Then Exit Property
      _CenaVypocet = Value
      MamZmenuPoli = True
      MamZmenuPoliCennikov = True
    End Set
  End Property

#End Region
#Region "Property GetSet - ceny"
  Public _NechcemCennik As Boolean
  ''' <summary>
  ''' When True, DajNajlepsiuCenu skips the price-list lookup and only the card or catalogue price
  ''' is used.
  ''' </summary>
  Public Property NechcemCennik As Boolean
    Get
      Return _NechcemCennik
    End Get
    Set
      If _NechcemCennik = Value Then Exit Property
      MamZmenuPoliCennikov = True
      _NechcemCennik = Value
    End Set
  End Property
  Public _VsetkySklady As Boolean
  ''' <summary>
  ''' When True, the card overloads of DajPlatnuCenu* copy SkladNeviazany from each card's warehouse
  ''' and rebuild the field names on every call.
  ''' </summary>
  Public Property VsetkySklady As Boolean
    Get
      Return _VsetkySklady
    End Get
    Set
      If _VsetkySklady = Value Then Exit Property
      _VsetkySklady = Value
    End Set
  End Property
  Public _SkladNeviazany As Boolean
  ''' <summary>
  ''' When True, prices and validity dates are read from the card's own "…Neviazana" fields instead
  ''' of from its catalogue.
  ''' </summary>
  Public Property SkladNeviazany As Boolean
    Get
      Return _SkladNeviazany
    End Get
    Set
      If _SkladNeviazany = Value Then Exit Property
      _SkladNeviazany = Value
      MamZmenuPoli = True
    End Set
  End Property
  Private _ObdobieZDatumu As String
  ''' <summary>
  ''' Two-digit month of ZaDatum (March gives "03"), or empty for Date.MinValue. Used to pick the
  ''' average-price field in a calendar accounting year.
  ''' </summary>
  Public ReadOnly Property ObdobieZDatumu As String
    Get
      If ZaDatum = System.DateTime.MinValue Then
        _ObdobieZDatumu = ""
      Else
        _ObdobieZDatumu = ZaDatum.Date.Month.ToString.PadLeft(2, "0"c)
      End If
      Return _ObdobieZDatumu
    End Get
  End Property
  ''' <summary>
  ''' Maps ZaDatum to a period of a non-calendar accounting year via AppRok. A date before the year
  ''' start gives "01". Any other date that TryObdobieZDatumu cannot place gives the last period,
  ''' e.g. "12" for twelve periods. It returns empty without a year or with zero periods.
  ''' </summary>
  Private Function DajObdobieZDatumuPreCenuPosunuty(ByVal lUow As UnitOfWorkEcoSun) As String
    If ZaDatum = System.DateTime.MinValue Then
      Return String.Empty
    Else

      Dim roky_rozsah As ObneDor.Fw.Base.AppRok = CType(lUow.AplikaciaData, ObneDor.Fw.Base.AplikaciaBase).ROT.AppRok
      If roky_rozsah Is Nothing OrElse roky_rozsah.PocetObdobi = 0 Then Return String.Empty

      Dim obd As Integer
      If roky_rozsah.TryObdobieZDatumu(ZaDatum, obd) Then
        Return obd.ToString("00")
      End If

      If ZaDatum.Date < roky_rozsah.RokuZaciatok.Date Then
        Return "01"
      End If

      Return roky_rozsah.PocetObdobi.ToString("00")
    End If
  End Function
  ''' <summary>
  ''' Defaults to today. The time part is dropped and the setter compares dates only, so setting
  ''' another time on the same day does not invalidate the caches.
  ''' </summary>
  Public _ZaDatum As Date = Now.Date
  Public Property ZaDatum As Date
    Get
      Return _ZaDatum
    End Get
    Set
      If _ZaDatum.Date = Value.Date Then Exit Property
      _ZaDatum = Value.Date
      MamZmenuPoli = True
      MamZmenuPoliCennikov = True
    End Set
  End Property
  ''' <summary>
  ''' When this equals _OidOrganizacie and no establishment is set, the individual price lists of
  ''' the organisation are not added in PripravPoliaPreCenuCennikovuKarty_Core.
  ''' </summary>
  Public _OidOrganizaciePouzite As Guid = Guid.Empty
  Public _OidOrganizacie As Guid
  ''' <summary>
  ''' Changing the customer organisation invalidates the selected price lists.
  ''' </summary>
  Public Property OidOrganizacie As Guid
    Set(value As Guid)
      If _OidOrganizacie = value Then
        Return
      End If

      _OidOrganizacie = value
      MamZmenuPoliCennikov = True
    End Set
    Get
      Return _OidOrganizacie
    End Get
  End Property
  Public _OidPrevadzky As Guid
  ''' <summary>
  ''' Changing the establishment invalidates the selected price lists, because
  ''' establishment-specific lists take precedence over organisation-wide ones.
  ''' </summary>
  Public Property OidPrevadzky As Guid
    Set(value As Guid)
      If _OidPrevadzky = value Then
        Return
      End If

      _OidPrevadzky = value
      MamZmenuPoliCennikov = True
    End Set
    Get
      Return _OidPrevadzky
    End Get
  End Property

#End Region
#End Region
  Private _oidSkladu As Guid
  ''' <summary>
  ''' Sets no dirty flag, because the warehouse filter (PlatiPreSklady) is applied on every
  ''' DajPlatnuCenuCennikovu call rather than when the list is built.
  ''' </summary>
  Public Property OidSkladu() As Guid
    Get
      Return _oidSkladu
    End Get
    Set(ByVal value As Guid)
      _oidSkladu = value

    End Set
  End Property

  ''' <summary>
  ''' A discount keyed by the catalogue wins over one keyed by the card group; 0 is returned when
  ''' neither matches or the catalogue has no group.
  ''' </summary>
  Public Function DajTovarovoOdberatelskaZlava(ByVal kartaSkladova As tKartaSkladova) As Decimal
    Dim foundZlava As Decimal
    Dim katalog As tKatalog = kartaSkladova.Katalog

    If tovarovoOdberatelskeZlavyByKatalogOid.TryGetValue(katalog.Oid, foundZlava) Then
      Return foundZlava
    End If

    Dim skupinaKartyOid = katalog.KartaSkupina?.Oid
    If skupinaKartyOid.HasValue AndAlso tovarovoOdberatelskeZlavyByKartaSkupinaOid.TryGetValue(skupinaKartyOid.Value, foundZlava) Then
      Return foundZlava
    End If

    Return 0
  End Function

#Region "PrivatePomocneVeci"
  ''' <summary>
  ''' Guards against applying the customer discount twice across DajEvmeviaNajCenu,
  ''' EvmeviaVypredajNovinka and EvmeviaCenaSoZlavou.
  ''' </summary>
  Public BolaUplatnenaOdberatelskaZlava As Boolean

  ''' <summary>
  ''' Set by DajPlatnuCenuCennikovu once any applicable list has an item for the catalogue, even if
  ''' that item's price is 0.
  ''' </summary>
  Protected MalCenuCennikovu As Boolean = False
  ''' <summary>
  ''' True when DajNajlepsiuCenu took the price-list price. The Evmevia discount paths set it to
  ''' False when they apply the customer discount.
  ''' </summary>
  Public CenaZIndivCennika As Boolean = False

  Public DruhCeny As eDruhCeny
#End Region

  ''' <summary>
  ''' Forces the field names to be rebuilt on the next DajPlatnuCenu* call.
  ''' </summary>
  Public Sub NastavMamZmenuPoli()
    MamZmenuPoli = True
  End Sub


  ''' <summary>
  ''' Updated only by DajPlatnuCenu(tKarta): True when the pre-change "S" price was used.
  ''' </summary>
  Public StaraCena As Boolean = False
  ''' <summary>
  ''' The list item that supplied the chosen price, or lCenaZKarty when the card or catalogue price
  ''' won; Nothing right after DajPlatnuCenuCennikovu resets it.
  ''' </summary>
  Public PouzitaCenaZCennika As CennikItem
  Dim xpCenaZCennika As XPQuery(Of tCennikPolozka)


#Region "Platné ceny"
  ''' <summary>
  ''' Reads the price of the card for the current level. Skladová and Nákupná_cena_s_ON read
  ''' CenaPole directly. Other levels compare the validity date with ZaDatum. Example: level 3,
  ''' Zhora, bound warehouse, PlatnostCeny3 later than ZaDatum gives field CenaDph3S, and
  ''' lCenaZKarty.Platnost becomes "Do &lt;that date&gt;".
  ''' </summary>
  Public Function DajPlatnuCenu(ByVal lkarta As tKarta) As Decimal
    HodnotaCena = 0

    PocetOsloveni += 1

    ' Copied before the rebuild check so the field names match this card's warehouse.
    If VsetkySklady Then SkladNeviazany = lkarta.Sklad.Neviazany

    If MamZmenuPoli Or VsetkySklady Then
      PripravPoliaPreCenuKarty(lkarta.Session)
      MamZmenuPoli = False
    End If

    If CenovaHladina = eCenoveHladiny.Skladová Or CenovaHladina = eCenoveHladiny.Nákupná_cena_s_ON Then
      HodnotaCena = CDec(lkarta.Katalog.GetMemberValue(CenaPole))
    Else
      ' Without a date field the method returns 0 and leaves lCenaZKarty untouched.
      If String.IsNullOrEmpty(DatumPole) Then Return HodnotaCena
      ' Je platnost ceny
      If SkladNeviazany Then
        DatumPlatCena = CDate(lkarta.GetMemberValue(DatumPole & "Neviazana"))
      Else
        DatumPlatCena = CDate(lkarta.Katalog.GetMemberValue(DatumPole))
      End If
      PridavokSCena = String.Empty
      ' A validity date after ZaDatum means the new price is not yet in force, so the "S" field
      ' holding the earlier price is read; otherwise the current price applies "Od" its date.
      If DatumPlatCena.Date > ZaDatum.Date Then
        lCenaZKarty.Platnost = DajPlatnost(DateTime.MinValue, DatumPlatCena)
        PridavokSCena = "S"
        StaraCena = True
      Else
        lCenaZKarty.Platnost = DajPlatnost(DatumPlatCena, DateTime.MinValue)
        StaraCena = False
      End If
      If SkladNeviazany Then
        ' An unbound warehouse reads the card's own fields, e.g. "CenaDph3SNeviazana", instead of
        ' the catalogue's.
        HodnotaCena = CDec(lkarta.GetMemberValue(CenaPole & PridavokSCena & "Neviazana"))
      Else
        HodnotaCena = CDec(lkarta.Katalog.GetMemberValue(CenaPole & PridavokSCena))
      End If
    End If
    ' Records the result on lCenaZKarty so DajNajlepsiuCenu can expose it as PouzitaCenaZCennika.
    lCenaZKarty.Oid = lkarta.Oid
    lCenaZKarty.CenaCennikova = HodnotaCena
    Return HodnotaCena
  End Function
  ''' <summary>
  ''' Same steps as DajPlatnuCenu(tKarta) but always reads the net field and stores
  ''' CenaCennikovaBez. Only Skladová is read without a date here, and StaraCena is not updated.
  ''' </summary>
  Public Function DajPlatnuCenuBez(ByVal lkarta As tKarta) As Decimal
    HodnotaCena = 0

    PocetOsloveni += 1

    If VsetkySklady Then SkladNeviazany = lkarta.Sklad.Neviazany

    If MamZmenuPoli Or VsetkySklady Then
      PripravPoliaPreCenuKarty(lkarta.Session)
      MamZmenuPoli = False
    End If

    If CenovaHladina = eCenoveHladiny.Skladová Then
      HodnotaCena = CDec(lkarta.Katalog.GetMemberValue(CenaPoleBez))
    Else
      If String.IsNullOrEmpty(DatumPole) Then Return HodnotaCena
      ' Je platnost ceny
      If SkladNeviazany Then
        DatumPlatCena = CDate(lkarta.GetMemberValue(DatumPole & "Neviazana"))
      Else
        DatumPlatCena = CDate(lkarta.Katalog.GetMemberValue(DatumPole))
      End If
      PridavokSCena = String.Empty
      If DatumPlatCena.Date > ZaDatum.Date Then
        lCenaZKarty.Platnost = DajPlatnost(DateTime.MinValue, DatumPlatCena)
        PridavokSCena = "S"
      Else
        lCenaZKarty.Platnost = DajPlatnost(DatumPlatCena, DateTime.MinValue)
      End If
      If SkladNeviazany Then
        HodnotaCena = CDec(lkarta.GetMemberValue(CenaPoleBez & PridavokSCena & "Neviazana"))
      Else
        HodnotaCena = CDec(lkarta.Katalog.GetMemberValue(CenaPoleBez & PridavokSCena))
      End If
    End If
    lCenaZKarty.Oid = lkarta.Oid
    lCenaZKarty.CenaCennikovaBez = HodnotaCena
    Return HodnotaCena
  End Function
  ''' <summary>
  ''' Same as DajPlatnuCenuBez but reads the gross field and stores CenaCennikovaS.
  ''' </summary>
  Public Function DajPlatnuCenuS(ByVal lkarta As tKarta) As Decimal
    HodnotaCena = 0

    PocetOsloveni += 1

    If VsetkySklady Then SkladNeviazany = lkarta.Sklad.Neviazany

    If MamZmenuPoli Or VsetkySklady Then
      PripravPoliaPreCenuKarty(lkarta.Session)
      MamZmenuPoli = False
    End If

    If CenovaHladina = eCenoveHladiny.Skladová Then
      HodnotaCena = CDec(lkarta.Katalog.GetMemberValue(CenaPoleS))
    Else
      If String.IsNullOrEmpty(DatumPole) Then Return HodnotaCena
      ' Je platnost ceny
      If SkladNeviazany Then
        DatumPlatCena = CDate(lkarta.GetMemberValue(DatumPole & "Neviazana"))
      Else
        DatumPlatCena = CDate(lkarta.Katalog.GetMemberValue(DatumPole))
      End If
      PridavokSCena = String.Empty
      If DatumPlatCena.Date > ZaDatum.Date Then
        lCenaZKarty.Platnost = DajPlatnost(DateTime.MinValue, DatumPlatCena)
        PridavokSCena = "S"
      Else
        lCenaZKarty.Platnost = DajPlatnost(DatumPlatCena, DateTime.MinValue)
      End If
      If SkladNeviazany Then
        HodnotaCena = CDec(lkarta.GetMemberValue(CenaPoleS & PridavokSCena & "Neviazana"))
      Else
        HodnotaCena = CDec(lkarta.Katalog.GetMemberValue(CenaPoleS & PridavokSCena))
      End If
    End If
    lCenaZKarty.Oid = lkarta.Oid
    lCenaZKarty.CenaCennikovaS = HodnotaCena
    Return HodnotaCena
  End Function
  ''' <summary>
  ''' Catalogue variant. It ignores VsetkySklady and SkladNeviazany and always reads catalogue
  ''' fields, so no "Neviazana" suffix is ever used.
  ''' </summary>
  Public Function DajPlatnuCenu(ByVal lKatalog As tKatalog) As Decimal
    HodnotaCena = 0

    PocetOsloveni += 1

    If MamZmenuPoli Then
      PripravPoliaPreCenuKarty(lKatalog.Session)
      MamZmenuPoli = False
    End If

    If CenovaHladina = eCenoveHladiny.Skladová Then
      HodnotaCena = CDec(lKatalog.GetMemberValue(CenaPole))
    Else
      If String.IsNullOrEmpty(DatumPole) Then Return HodnotaCena
      ' Je platnost ceny

      DatumPlatCena = CDate(lKatalog.GetMemberValue(DatumPole))

      PridavokSCena = String.Empty
      If DatumPlatCena.Date > ZaDatum.Date Then
        lCenaZKarty.Platnost = DajPlatnost(DateTime.MinValue, DatumPlatCena)
        PridavokSCena = "S"
      Else
        lCenaZKarty.Platnost = DajPlatnost(DatumPlatCena, DateTime.MinValue)
      End If
      HodnotaCena = CDec(lKatalog.GetMemberValue(CenaPole & PridavokSCena))
    End If
    lCenaZKarty.Oid = lKatalog.Oid
    lCenaZKarty.CenaCennikova = HodnotaCena
    Return HodnotaCena

  End Function
  ''' <summary>
  ''' Catalogue variant reading the net field; result stored in CenaCennikovaBez.
  ''' </summary>
  Public Function DajPlatnuCenuBez(ByVal lKatalog As tKatalog) As Decimal
    HodnotaCena = 0

    PocetOsloveni += 1

    If MamZmenuPoli Then
      PripravPoliaPreCenuKarty(lKatalog.Session)
      MamZmenuPoli = False
    End If

    If CenovaHladina = eCenoveHladiny.Skladová Then
      HodnotaCena = CDec(lKatalog.GetMemberValue(CenaPoleBez))
    Else
      If String.IsNullOrEmpty(DatumPole) Then Return HodnotaCena
      ' Je platnost ceny

      DatumPlatCena = CDate(lKatalog.GetMemberValue(DatumPole))

      PridavokSCena = String.Empty
      If DatumPlatCena.Date > ZaDatum.Date Then
        lCenaZKarty.Platnost = DajPlatnost(DateTime.MinValue, DatumPlatCena)
        PridavokSCena = "S"
      Else
        lCenaZKarty.Platnost = DajPlatnost(DatumPlatCena, DateTime.MinValue)
      End If
      HodnotaCena = CDec(lKatalog.GetMemberValue(CenaPoleBez & PridavokSCena))
    End If
    lCenaZKarty.Oid = lKatalog.Oid
    lCenaZKarty.CenaCennikovaBez = HodnotaCena
    Return HodnotaCena
  End Function
  ''' <summary>
  ''' Catalogue variant reading the gross field; result stored in CenaCennikovaS.
  ''' </summary>
  Public Function DajPlatnuCenuS(ByVal lKatalog As tKatalog) As Decimal
    HodnotaCena = 0

    PocetOsloveni += 1

    If MamZmenuPoli Then
      PripravPoliaPreCenuKarty(lKatalog.Session)
      MamZmenuPoli = False
    End If

    If CenovaHladina = eCenoveHladiny.Skladová Then
      HodnotaCena = CDec(lKatalog.GetMemberValue(CenaPoleS))
    Else
      If String.IsNullOrEmpty(DatumPole) Then Return HodnotaCena
      ' Je platnost ceny

      DatumPlatCena = CDate(lKatalog.GetMemberValue(DatumPole))

      PridavokSCena = String.Empty
      If DatumPlatCena.Date > ZaDatum.Date Then
        lCenaZKarty.Platnost = DajPlatnost(DateTime.MinValue, DatumPlatCena)
        PridavokSCena = "S"
      Else
        lCenaZKarty.Platnost = DajPlatnost(DatumPlatCena, DateTime.MinValue)
      End If
      HodnotaCena = CDec(lKatalog.GetMemberValue(CenaPoleS & PridavokSCena))
    End If
    lCenaZKarty.Oid = lKatalog.Oid
    lCenaZKarty.CenaCennikovaS = HodnotaCena
    Return HodnotaCena
  End Function
#End Region

  ''' <summary>
  ''' Replaces the selection with one general-list item for pCennik, with empty validity text.
  ''' JeVlastnyCennik then stops DajPlatnuCenuCennikovu from rebuilding it, until
  ''' PripravPoliaPreCenuCennikovuKarty_Core runs and clears the flag.
  ''' </summary>
  Public Sub ChcemVlastnyCennik(ByVal pCennik As tCennik)
    If ZoznamVybranychCennikov Is Nothing Then
      ZoznamVybranychCennikov = New List(Of CennikItem)
    Else
      ZoznamVybranychCennikov.Clear()
    End If

    ZoznamVybranychCennikov.Add(New CennikItem(pCennik.Oid, "Vš.cenník: ", pCennik.Nazov, String.Empty, tCennik.eTypCennika.Všeobecný_akcia_leták, pCennik.PlatiPreCenu, pCennik.Sklady, pCennik.Mena, pCennik.NieZlavy))
    mamCenniky = True
    JeVlastnyCennik = True
  End Sub

  ''' <summary>
  ''' Loads all price lists anew on every call; organisation links are passed as Nothing, so the
  ''' core loads them only if needed.
  ''' </summary>
  Public Overridable Sub PripravPoliaPreCenuCennikovuKarty(lUow As UnitOfWorkEcoSun, Optional preTypCennika As tCennik.eTypCennika = tCennik.eTypCennika.Na_zákazníka)
    PripravPoliaPreCenuCennikovuKarty_Core(lUow, preTypCennika, VytvorZoznamCennikov(lUow.AplikaciaDataEcoSun), Nothing)
  End Sub

  ''' <summary>
  ''' Rebuilds ZoznamVybranychCennikov from the passed snapshots. General lists come first, then the
  ''' customer's individual lists of type preTypCennika. Both are filtered by currency, by validity
  ''' on ZaDatum and, outside eShop mode, by LenPreEShop.
  ''' </summary>
  Protected Sub PripravPoliaPreCenuCennikovuKarty_Core(lUow As UnitOfWorkEcoSun, preTypCennika As tCennik.eTypCennika, lCenniky As IEnumerable(Of Cennik), lCennikyOrg As List(Of CennikOrganizacia))
    JeVlastnyCennik = False
    mamCenniky = False
    If ZoznamVybranychCennikov IsNot Nothing Then
      ZoznamVybranychCennikov.Clear()
    Else
      ZoznamVybranychCennikov = New List(Of CennikItem)
    End If

    Dim lPlatnost As String = String.Empty
    Dim vseobecneCenniky As List(Of Cennik)
    ' všeobecné cenníky platné k dátumu v požadovanej mene
    If OidMenyZaCenu = Guid.Empty Then
      ' And binds tighter than Or here, so the DatumOd–DatumDo range (inclusive) applies only to
      ' Platný_Od_Do lists, while Platný lists always qualify.
      vseobecneCenniky = (From Cenniky In lCenniky
                          Where Cenniky.Mena.IsEmpty And Cenniky.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták And
                                (Cenniky.Platnost = tCennik.ePlatnost.Platný Or Cenniky.Platnost = tCennik.ePlatnost.Platný_Od_Do And Cenniky.DatumOd.Date <= ZaDatum And Cenniky.DatumDo.Date >= ZaDatum)
                          Select Cenniky).ToList()
    Else
      vseobecneCenniky = (From Cenniky In lCenniky
                          Where Cenniky.MenaOid = OidMenyZaCenu And Cenniky.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták And
                                (Cenniky.Platnost = tCennik.ePlatnost.Platný Or Cenniky.Platnost = tCennik.ePlatnost.Platný_Od_Do And Cenniky.DatumOd.Date <= ZaDatum And Cenniky.DatumDo.Date >= ZaDatum)
                          Select Cenniky).ToList()
    End If

    If Not RezimEshop Then
      vseobecneCenniky = vseobecneCenniky.Where(Function(x)
                                                  Return IsNothing(x.LenPreEShop) Or Not x.LenPreEShop
                                                End Function).ToList()
    End If

    For Each lCennik In vseobecneCenniky
      lPlatnost = DajPlatnost(lCennik.DatumOd, lCennik.DatumDo)
      ZoznamVybranychCennikov.Add(New CennikItem(lCennik.Oid, "Vš.cenník: ", lCennik.Nazov, lPlatnost, tCennik.eTypCennika.Všeobecný_akcia_leták, lCennik.PlatiPreCenu, lCennik.Sklady, DajMenu(lUow, lCennik), lCennik.NieZlavy))
    Next

    ' individuálne cenníky organizácie / prevádzky
    If (_OidOrganizacie <> Guid.Empty AndAlso Not _OidOrganizaciePouzite.Equals(_OidOrganizacie)) OrElse _OidPrevadzky <> Guid.Empty Then
      ' Organisation links are loaded lazily, only when an organisation or establishment needs
      ' them.
      If lCennikyOrg Is Nothing Then lCennikyOrg = VytvorZoznamOrganizaciiCennikov(lUow.AplikaciaDataEcoSun)
      Dim lIndCenniky As List(Of Cennik) = Nothing

      ' With no requested currency, an individual list qualifies only if its Mena is Nothing;
      ' otherwise it needs a non-empty code and a matching currency Oid.
      Dim lCennikyOrganizacie = (From Cenniky In lCenniky
                                 Join CenikOrg In lCennikyOrg On Cenniky.Oid Equals CenikOrg.Cennik
                                 Where CenikOrg.Organizacia = OidOrganizacie AndAlso Cenniky.Typ = preTypCennika AndAlso
                                       (Cenniky.Platnost = tCennik.ePlatnost.Platný OrElse Cenniky.Platnost = tCennik.ePlatnost.Platný_Od_Do AndAlso Cenniky.DatumOd.Date <= ZaDatum AndAlso Cenniky.DatumDo.Date >= ZaDatum) AndAlso
                                       If(OidMenyZaCenu = Guid.Empty, Cenniky.Mena Is Nothing, Cenniky.Mena IsNot Nothing AndAlso Cenniky.Mena <> "" AndAlso Cenniky.MenaOid = OidMenyZaCenu)
                                 Select Cenniky, CenikOrg.Prevadzka)?.ToList()

      If Not RezimEshop Then
        lCennikyOrganizacie = lCennikyOrganizacie.Where(Function(x)
                                                          Return Not x.Cenniky.LenPreEShop
                                                        End Function)?.ToList()
      End If

      ' Lists linked to the establishment win. Example: list A linked to establishment P and list
      ' B linked organisation-wide. With OidPrevadzky = P only A is used; with no match, B.
      If _OidPrevadzky <> Guid.Empty Then
        lIndCenniky = lCennikyOrganizacie.Where(Function(x) x.Prevadzka <> Guid.Empty AndAlso x.Prevadzka = _OidPrevadzky).Select(Function(x) x.Cenniky)?.ToList()
      End If

      If lIndCenniky Is Nothing OrElse lIndCenniky.Count = 0 Then
        lIndCenniky = lCennikyOrganizacie.Where(Function(x) x.Prevadzka = Guid.Empty).Select(Function(x) x.Cenniky)?.ToList()
      End If

      For Each lCennik In lIndCenniky
        lPlatnost = DajPlatnost(lCennik.DatumOd, lCennik.DatumDo)
        ZoznamVybranychCennikov.Add(New CennikItem(lCennik.Oid, "Ind.cenník: ", lCennik.Nazov, lPlatnost, preTypCennika, lCennik.PlatiPreCenu, lCennik.Sklady, DajMenu(lUow, lCennik), lCennik.NieZlavy))
      Next
    End If

    ' mamCenniky stays False for an empty selection, making DajPlatnuCenuCennikovu return 0 at
    ' once.
    If ZoznamVybranychCennikov.Count > 0 Then mamCenniky = True
  End Sub

  ''' <summary>
  ''' Derives the field names from CenovaHladina, CenaVypocet, ZaDatum and the accounting year, sets
  ''' the currency, and creates a new lCenaZKarty. Each call replaces lCenaZKarty, discarding prices
  ''' written into the previous one.
  ''' </summary>
  Public Sub PripravPoliaPreCenuKarty(lUow As UnitOfWorkEcoSun)
    Dim VariabilnyText As String = String.Empty

    ' prepočítame na mnou požadovanú menu
    Dim DomCeny As tMena = lUow.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena

    ' Without a requested currency, only the domestic currency code is filled; Nothing assigned to
    ' a Guid is Guid.Empty, so the Oid stays empty either way.
    If Me.OidMenyZaCenu = Guid.Empty Then
      If DomCeny IsNot Nothing Then
        Me.OidMenyZaCenu = Guid.Empty
        Me.KodMenyZaCenu = DomCeny.KodMeny
      Else
        Me.OidMenyZaCenu = Nothing
        Me.KodMenyZaCenu = Nothing
      End If
    End If

    ' The numeric value of the level is appended to every name. Example: level 3 with Zhora gives
    ' PlatnostCeny3, CenaDph3, CenaBezDph3 and CenaDph3.
    If Me.CenovaHladina >= eCenoveHladiny.Cena_1 And Me.CenovaHladina <= eCenoveHladiny.Cena_8 Then
      DatumPole = "PlatnostCeny" & CInt(Me.CenovaHladina).ToString
      CenaPole = IIf(CenaVypocet = eDphVypocet.Zhora, "CenaDph", "CenaBezDph").ToString & CInt(Me.CenovaHladina).ToString
      CenaPoleBez = "CenaBezDph" & CInt(Me.CenovaHladina).ToString
      CenaPoleS = "CenaDph" & CInt(Me.CenovaHladina).ToString

      ' The level's currency from the global settings (property "MenaCeny<n>") is taken only when
      ' no currency Oid is set yet.
      Dim NazovMeny As Object = lUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GetMemberValue("MenaCeny" & CInt(Me.CenovaHladina).ToString)

      If Me.OidMenyZaCenu = Guid.Empty Then
        If NazovMeny IsNot Nothing Then
          Me.OidMenyZaCenu = DirectCast(NazovMeny, tMena).Oid
          Me.KodMenyZaCenu = DirectCast(NazovMeny, tMena).KodMeny
        Else
          Me.OidMenyZaCenu = Guid.Empty
        End If
      End If
    Else
      If Me.CenovaHladina = eCenoveHladiny.Nákupná_cena Then
        DatumPole = "PlatnostCenaNakup"
        If SkladNeviazany Then
          DatumPole = DatumPole
        End If
        ' VariabilnyText is always empty here, so the purchase-price names have no suffix.
        CenaPole = IIf(CenaVypocet = eDphVypocet.Zhora, "CenaNakupSDph", "CenaNakupBezDph").ToString & VariabilnyText
        CenaPoleBez = "CenaNakupBezDph" & VariabilnyText
        CenaPoleS = "CenaNakupSDph" & VariabilnyText
      ElseIf Me.CenovaHladina = eCenoveHladiny.Nákupná_cena_s_ON Then
        CenaPole = IIf(CenaVypocet = eDphVypocet.Zhora, "CenaNakupSDphOn", "CenaNakupBezDphOn").ToString & VariabilnyText
        CenaPoleBez = "CenaNakupBezDphOn" & VariabilnyText
        CenaPoleS = "CenaNakupSDphOn" & VariabilnyText
      ElseIf Me.CenovaHladina = eCenoveHladiny.Skladová Then
        ' Average-price field by period. In a calendar year: no ZaDatum uses the current period; a
        ' ZaDatum year after the year end uses "CenaPriem12"; otherwise the month, e.g.
        ' "CenaPriem05".
        If CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then
          If ObdobieZDatumu.IsEmpty Then
            CenaPole = "CenaPriem" & CType(lUow.AplikaciaData, AplikaciaBase).ROT.ObdobieStr
          ElseIf CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.RokuKoniec.Year < ZaDatum.Year Then
            CenaPole = "CenaPriem12"
          Else
            CenaPole = "CenaPriem" & ObdobieZDatumu
          End If
        Else
          ' A non-calendar year maps ZaDatum through DajObdobieZDatumuPreCenuPosunuty, with the
          ' same fallbacks.
          Dim lObdobie As String = DajObdobieZDatumuPreCenuPosunuty(lUow)
          If lObdobie.IsEmpty Then
            CenaPole = "CenaPriem" & CType(lUow.AplikaciaData, AplikaciaBase).ROT.ObdobieStr
          Else
            If CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.RokuKoniec.Date < ZaDatum.Date Then
              CenaPole = "CenaPriem12"
            Else
              CenaPole = "CenaPriem" & lObdobie
            End If
          End If
        End If
        ' The average price has no VAT variants, so all three names point at the same field.
        CenaPoleBez = CenaPole
        CenaPoleS = CenaPole
      End If
    End If

    ' Levels above Cena_8 are mapped to Žiadna_cena before the cast to tCennik.eHladina.
    lCenaZKarty = New CennikItem(Guid.Empty, String.Empty, String.Empty, String.Empty, tCennik.eTypCennika.CenaZKarty, CType(If(Me.CenovaHladina > eCenoveHladiny.Cena_8, eCenoveHladiny.Žiadna_cena, Me.CenovaHladina), tCennik.eHladina), "", Nothing, False)
    lCenaZKarty.JeCena = True

    If Me.CenovaHladina = eCenoveHladiny.Nákupná_cena Or Me.CenovaHladina = eCenoveHladiny.Nákupná_cena_s_ON Then
      lCenaZKarty.Nazov = Me.CenovaHladina.GetEnumDescription & " bez DPH"
    Else
      ' Display name, e.g. "<level description> s DPH z karty" for an unbound warehouse with
      ' Zhora.
      lCenaZKarty.Nazov = CType(Me.CenovaHladina.GetEnumDescription & IIf(Me.CenaVypocet = eDphVypocet.Zhora, " s DPH", " bez DPH").ToString & IIf(SkladNeviazany = False, "", " z karty").ToString, String)
    End If

  End Sub
  ''' <summary>
  ''' Best price for a catalogue item: the catalogue price, then the lowest price-list price, then
  ''' the Evmevia discount step. A price-list price is taken when it is non-zero and lower, from an
  ''' Evmevia sale or new-item list, or forced by one of the "always" settings. Example: catalogue
  ''' 100, list 95 gives 95; list 105 gives 100 with origin "Katalóg".
  ''' </summary>
  Public Function DajNajlepsiuCenu(ByVal lkatalog As tKatalog) As Decimal
    Dim Cena As Decimal = 0
    Dim cenaCennikova As Decimal = 0
    Dim hladARes = Me.DajPlatnuCenu(lkatalog)
    Cena = hladARes
    CenaZIndivCennika = False
    Dim lcennik As tCennik = Nothing
    ' With NechcemCennik cenaCennikova stays 0, so the condition below fails even if
    ' MalCenuCennikovu is left over from an earlier call.
    If Not NechcemCennik Then
      Dim resCenaInd = Me.DajPlatnuCenuCennikovu(lkatalog, Nothing)
      cenaCennikova = resCenaInd
      ' Runs before the comparison, so a customer discount applied there takes part in it.
      Call Me.DajEvmeviaNajCenu(lkatalog.Uow, Cena, cenaCennikova, lcennik)
    End If
    ' cenníková cena sa použije, ak je nižšia, alebo ak chce vždy cenník na zákazníka / všeobecný cenník (akčný/lákací)
    If MalCenuCennikovu AndAlso cenaCennikova <> 0D AndAlso
       (Me.EvmeviaVypredajNovinka(lkatalog.Uow, lcennik) OrElse cenaCennikova < Cena OrElse
        (VzdyIndividualnaCena(lkatalog.Uow) And Me.PouzitaCenaZCennika?.Typ = tCennik.eTypCennika.Na_zákazníka) OrElse
        (VzdyVseobecnyCennik(lkatalog.Uow) And Me.PouzitaCenaZCennika?.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták)) Then
      Cena = cenaCennikova
      Me.CenaZIndivCennika = True
      If lcennik IsNot Nothing Then
        Me.DruhCeny = lcennik.DruhCeny
      End If
    Else
      ' pouzil sa katalog
      lkatalog.NajCenaPovod = String.Format("Katalóg")
      lkatalog.NajCenaOid = lkatalog.Oid
      lkatalog.NajCenaTyp = GetType(tKatalog)

      Me.PouzitaCenaZCennika = Me.lCenaZKarty
    End If

    Return Cena
  End Function

  ''' <summary>
  ''' This has a side effect. It sets BolaUplatnenaOdberatelskaZlava, so EvmeviaCenaSoZlavou will
  ''' not discount the price a second time. It is the first operand of the OrElse chain, so it runs
  ''' whenever the first two conditions hold.
  ''' </summary>
  Private Function EvmeviaVypredajNovinka(ByVal luow As UnitOfWorkEcoSun, ByVal lcennik As tCennik) As Boolean

    ' True only when the general list loaded by DajEvmeviaNajCenu is of kind Vypredaj or Novinka;
    ' then it wins regardless of price.
    If DirectCast(luow.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Evmevia Then
      'ak cenník vypredaj napr alebo novinka  EVMEVIA
      If Me.PouzitaCenaZCennika?.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták AndAlso lcennik IsNot Nothing AndAlso (lcennik.DruhCeny = eDruhCeny.Vypredaj OrElse lcennik.DruhCeny = eDruhCeny.Novinka) Then
        BolaUplatnenaOdberatelskaZlava = True
        Return True
      End If
    End If
    Return False
  End Function

  ''' <summary>
  ''' Card variant of DajNajlepsiuCenu. It resets the discount guard before the Evmevia steps and
  ''' applies the customer discount when the card price wins. It also records the origin on the card
  ''' unless the level is Skladová. Example: card 100, Evmevia, a Zlava-type general list at 95,
  ''' customer discount 10 %. The card price drops to 90, 95 &lt; 90 fails, and 90 is returned.
  ''' </summary>
  Public Function DajNajlepsiuCenu(ByVal lkarta As tKarta, Optional preTypCennika As tCennik.eTypCennika = tCennik.eTypCennika.Na_zákazníka) As Decimal
    Dim Cena As Decimal = 0
    Dim cenaCennikova As Decimal = 0
    Dim hladARes = Me.DajPlatnuCenu(lkarta)
    Cena = hladARes

    cenaCennikova = If(Me.NechcemCennik, 0D, Me.DajPlatnuCenuCennikovu(lkarta.Katalog, lkarta, preTypCennika))
    ' Under the Telbevel flag the price-list price is forced to 0, so the card price is always
    ' used.
    If lkarta.Uow.AplikaciaData.SpolocneAppData.Telbevel Then
      cenaCennikova = New Decimal()
    End If

    Dim lcennik As tCennik = Nothing

    ' Must be reset before DajEvmeviaNajCenu, which may set it, so EvmeviaCenaSoZlavou below does
    ' not discount twice.
    Me.BolaUplatnenaOdberatelskaZlava = False
    Me.DajEvmeviaNajCenu(lkarta.Uow, Cena, cenaCennikova, lcennik)
    ' Cleared after DajEvmeviaNajCenu, so only the branch below decides its final value.
    Me.CenaZIndivCennika = False

    ' cenníková cena sa použije, ak je nižšia, alebo ak chce vždy cenník na zákazníka / všeobecný cenník (akčný/lákací)
    If MalCenuCennikovu AndAlso cenaCennikova <> 0D AndAlso
       (Me.EvmeviaVypredajNovinka(lkarta.Uow, lcennik) OrElse cenaCennikova < Cena OrElse
        (VzdyIndividualnaCena(lkarta.Uow) And Me.PouzitaCenaZCennika?.Typ = tCennik.eTypCennika.Na_zákazníka) OrElse
        (VzdyVseobecnyCennik(lkarta.Uow) And Me.PouzitaCenaZCennika?.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták)) Then
      Cena = cenaCennikova
      Me.CenaZIndivCennika = True
      If lcennik IsNot Nothing Then
        Me.DruhCeny = lcennik.DruhCeny
      End If
    Else
      ' Applies the customer discount once, unless DajEvmeviaNajCenu or EvmeviaVypredajNovinka
      ' already did.
      Cena = EvmeviaCenaSoZlavou(lkarta, Cena)
      ' For Skladová the origin fields are left as they are.
      If Me.CenovaHladina <> eCenoveHladiny.Skladová Then
        lkarta.NajCenaPovod = If(Me.SkladNeviazany, String.Format("Skladová karta"), "Katalóg")
        lkarta.NajCenaTyp = If(Me.SkladNeviazany, GetType(tKarta), GetType(tKatalog))
        lkarta.NajCenaOid = If(Me.SkladNeviazany, lkarta.Oid, lkarta.Katalog.Oid)
      End If

      Me.PouzitaCenaZCennika = Me.lCenaZKarty

    End If

    Return Cena


  End Function
  ''' <summary>
  ''' Under the Evmevia flag, lowers the price by the customer discount if it has not been applied
  ''' yet. Example: 200 with 5 % gives 190.
  ''' </summary>
  Private Function EvmeviaCenaSoZlavou(lkarta As tKarta, ByVal najCena As Decimal) As Decimal
    If DirectCast(lkarta.Uow.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Evmevia Then

      If Me.OdberatelskaZlava > 0 AndAlso Not Me.BolaUplatnenaOdberatelskaZlava Then
        najCena = najCena * (1 - (OdberatelskaZlava / 100))
        Me.CenaZIndivCennika = False
        Me.BolaUplatnenaOdberatelskaZlava = True
      End If

      Return najCena
    End If
    Return najCena
  End Function
  ''' <summary>
  ''' This can lower najCena (the card or catalogue price) by the customer discount before the
  ''' comparison with the price list. It happens only under the Evmevia flag, when a general list
  ''' of kind Zlava supplied the price. lcennik is loaded only here and otherwise stays Nothing, so
  ''' DruhCeny is copied later only in this case.
  ''' </summary>
  Private Sub DajEvmeviaNajCenu(ByVal luow As UnitOfWorkEcoSun, ByRef najCena As Decimal, ByVal najCenaCennik As Decimal, ByRef lcennik As tCennik)
    ' All three conditions must hold: a list item was found, Evmevia is on, and the chosen item is
    ' a general list.
    If Me.MalCenuCennikovu Then
      If DirectCast(luow.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Evmevia AndAlso Me.PouzitaCenaZCennika?.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták Then
        If Me.PouzitaCenaZCennika?.Oid IsNot Nothing Then
          ' CennikItem does not carry DruhCeny, so the persistent list is looked up in the
          ' caller's unit of work to read it.
          lcennik = luow.FindObject(Of tCennik)(CriteriaOperator.Parse("Oid=?", Me.PouzitaCenaZCennika.Oid))
          If lcennik IsNot Nothing AndAlso lcennik.DruhCeny = eDruhCeny.Zlava Then
            If Me.OdberatelskaZlava > 0 Then
              najCena = najCena * (1 - (OdberatelskaZlava / 100))
              Me.CenaZIndivCennika = False
              Me.BolaUplatnenaOdberatelskaZlava = True
            End If
          End If
        End If
      End If
    End If

  End Sub
#Region "Cenníková cena"
  ''' <summary>
  ''' Lowest non-zero price-list price for the catalogue item, or 0. It rebuilds the field names and
  ''' the list selection lazily. All items of the selected lists for this catalogue come from one
  ''' query, then each applicable list is checked. The winner is recorded in PouzitaCenaZCennika and
  ''' in the origin fields of the card, or of the catalogue when no card is passed.
  ''' </summary>
  Public Function DajPlatnuCenuCennikovu(ByVal lKatalog As tKatalog, Optional ByRef in_Karta As tKarta = Nothing, Optional preTypCennika As tCennik.eTypCennika = tCennik.eTypCennika.Na_zákazníka) As Decimal
    MalCenuCennikovu = False
    Me.PouzitaCenaZCennika = Nothing
    HodnotaCenaCennikova = 0

    PocetOsloveniCennikov += 1
    If MamZmenuPoliCennikov Then
      If MamZmenuPoli Then
        PripravPoliaPreCenuKarty(lKatalog.Session)
        MamZmenuPoli = False
      End If
      ' A list set by ChcemVlastnyCennik is kept.
      If Not JeVlastnyCennik Then
        PripravPoliaPreCenuCennikovuKarty(lKatalog.Uow, preTypCennika)
      End If
      MamZmenuPoliCennikov = False
    End If
    If mamCenniky = False Then
      Return HodnotaCenaCennikova
    End If
    If Not (ZoznamVybranychCennikov Is Nothing OrElse ZoznamVybranychCennikov.Count = 0) Then
      xpCenaZCennika = New XPQuery(Of tCennikPolozka)(DirectCast(lKatalog.Session, UnitOfWorkEcoSun))
      Dim CenaCennikovaDph As Decimal = 0

      ' Decimal.MaxValue is the starting value for the search for the minimum; it is turned back
      ' into 0 at the end when nothing qualified.
      HodnotaCenaCennikova = Decimal.MaxValue

      Dim JeCennikPreTyp = ZoznamVybranychCennikov.Where(Function(x)
                                                           Return x.Typ = preTypCennika
                                                         End Function).Any

      Dim lCennika As List(Of Guid) = (From z In ZoznamVybranychCennikov Select z.Oid).ToList()
      Dim xpCennik = (From CennikPol In xpCenaZCennika Where lCennika.Contains(CennikPol.Cennik.Oid) And CennikPol.Katalog.Oid = lKatalog.Oid Select New With {.CennikOid = CennikPol.Cennik.Oid, CennikPol.Cennik.Typ, .CenaDph = CennikPol.CenaDph, .CenaBezDph = CennikPol.CenaBezDph, .Oid = CennikPol.Oid}).ToList()

      ' True when any fetched item belongs to a list of the requested type.
      Dim JeMnozstvo = xpCennik.Where(Function(c) c.Typ = preTypCennika).Any

      For Each itmPom In ZoznamVybranychCennikov

        If Not itmPom.PlatiPreCenovuHladinu(CenovaHladina) Then Continue For
        If Not itmPom.PlatiPreSklady(OidSkladu) Then Continue For
        ' With the "always individual" setting, general lists are skipped when a list of the
        ' requested type is selected and has an item for this catalogue.
        If VzdyIndividualnaCena(lKatalog.Uow) And itmPom.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták And JeCennikPreTyp And JeMnozstvo Then Continue For

        Dim veciPasujuceCenniku = From c In xpCennik Where c.CennikOid = itmPom.Oid Select c

        Dim Veci = veciPasujuceCenniku.ToList

        If Veci.Count > 0 Then
          MalCenuCennikovu = True
          For Each Veciit In Veci
            ' For purchase price lists, items of other list types are ignored.
            If preTypCennika = tCennik.eTypCennika.Nakupny And Veciit.Typ <> tCennik.eTypCennika.Nakupny Then
              Continue For
            End If

            If CenaVypocet = eDphVypocet.Zhora Then
              CenaCennikovaDph = Veciit.CenaDph
            Else
              CenaCennikovaDph = Veciit.CenaBezDph
            End If

            ' Zero prices never win. Example: general list 95 and individual list 90 give 90, with
            ' PouzitaCenaZCennika set to the individual item.
            If CenaCennikovaDph <> 0 And CenaCennikovaDph < HodnotaCenaCennikova Then
              HodnotaCenaCennikova = CenaCennikovaDph
              Me.PouzitaCenaZCennika = itmPom

              If in_Karta IsNot Nothing Then
                in_Karta.NajCenaPovod = String.Format("Cenník - {0}", itmPom.NazovCennika)
                in_Karta.NajCenaTyp = GetType(tCennikPolozka)
                in_Karta.NajCenaOid = Veciit.Oid
                in_Karta.NajCenaNieZlavy = itmPom.NieZlavy
              Else
                lKatalog.NajCenaPovod = String.Format("Cenník - {0}", itmPom.NazovCennika)
                lKatalog.NajCenaTyp = GetType(tCennikPolozka)
                lKatalog.NajCenaOid = Veciit.Oid
                lKatalog.NajCenaNieZlavy = itmPom.NieZlavy
              End If
            End If
            ' Stores this list's price even when it is not the lowest; Exit For means only the
            ' first non-skipped item of each list is considered.
            itmPom.CenaCennikova = CenaCennikovaDph
            Exit For
          Next
        Else
          ' Lists without an item for this catalogue get 0, so values from a previous catalogue do
          ' not remain.
          itmPom.CenaCennikova = 0
        End If
      Next
    Else
      HodnotaCenaCennikova = 0
    End If
    If HodnotaCenaCennikova = Decimal.MaxValue Then
      HodnotaCenaCennikova = 0
    End If
    Return HodnotaCenaCennikova
  End Function


#End Region
  ''' <summary>
  ''' Reads all price lists in its own unit of work into detached Cennik snapshots, so later
  ''' filtering needs no session.
  ''' </summary>
  Protected Overridable Function VytvorZoznamCennikov(ADE As AplikaciaDataEcosun) As List(Of Cennik)
    Using uow As New UnitOfWorkEcoSun(ADE)
      Dim lcennika = From c In uow.Query(Of tCennik)()
                     Select
                       New Cennik() With {.Oid = c.Oid, .Charakter = c.Charakter, .DatumDo = c.DatumDo, .DatumOd = c.DatumOd, .DruhCeny = c.DruhCeny, .LenPreEShop = c.LenPreEShop, .Mena = c.Mena.KodMeny, .MenaOid = c.Mena.Oid, .Nazov = c.Nazov, .NieZlavy = c.NieZlavy, .PlatiPreCenu = c.PlatiPreCenu, .Platnost = c.Platnost, .Sklady = c.Sklady, .Typ = c.Typ}
      Return lcennika.ToList()
    End Using
  End Function

  ''' <summary>
  ''' Loads the currency in the caller's unit of work; Nothing when the snapshot has no currency
  ''' Oid.
  ''' </summary>
  Protected Overridable Function DajMenu(lUow As UnitOfWorkEcoSun, pCennik As Cennik) As tMena
    If pCennik IsNot Nothing AndAlso pCennik.MenaOid <> Guid.Empty Then
      Dim menu = From m In New XPQuery(Of tMena)(lUow)
                 Where m.Oid = pCennik.MenaOid
      Return menu.FirstOrDefault
    End If
    Return Nothing
  End Function

  ''' <summary>
  ''' A missing establishment becomes Guid.Empty, which the organisation-wide fallback in
  ''' PripravPoliaPreCenuCennikovuKarty_Core depends on.
  ''' </summary>
  Protected Overridable Function VytvorZoznamOrganizaciiCennikov(ADE As AplikaciaDataEcosun) As List(Of CennikOrganizacia)
    Using uow As New UnitOfWorkEcoSun(ADE)
      Dim lorg = From c In uow.Query(Of tCennikOrganizacia)()
                 Select
                  New CennikOrganizacia() With {.Cennik = c.Cennik.Oid, .Organizacia = c.Organizacia.Oid, .Prevadzka = If(c.Prevadzka Is Nothing, Guid.Empty, c.Prevadzka.Oid)}
      Return lorg.ToList
    End Using
  End Function


  ''' <summary>
  ''' Validity text. Example: both MinValue gives "Neobmedzená"; only DatumDo gives "Do dd.MM.yyyy";
  ''' only DatumOd gives "Od dd.MM.yyyy"; both give a range.
  ''' </summary>
  Protected Function DajPlatnost(ByVal DatumOd As Date, ByVal DatumDo As Date) As String
    Dim RetValue As String = String.Empty
    If DatumOd = Date.MinValue And DatumDo = Date.MinValue Then
      RetValue = "Neobmedzená"
    ElseIf (DatumOd = Date.MinValue And DatumDo <> Date.MinValue) Then
      RetValue = String.Format("Do {0:dd.MM.yyyy}", DatumDo)
    ElseIf (DatumOd <> Date.MinValue And DatumDo = Date.MinValue) Then
      RetValue = String.Format("Od {0:dd.MM.yyyy}", DatumOd)
    Else
      RetValue = String.Format("{0:dd.MM.yyyy} - {1:dd.MM.yyyy}", DatumOd, DatumDo)
    End If
    Return RetValue
  End Function

  ''' <summary>
  ''' MemberwiseClone is shallow: the copy shares ZoznamVybranychCennikov, lCenaZKarty and the
  ''' discount dictionaries. Disposing either copy clears the shared list.
  ''' </summary>
  Public Function Clone() As CenyNaKarte
    Dim kopia As CenyNaKarte = DirectCast(MemberwiseClone(), CenyNaKarte)
    Return kopia
  End Function

#Region "IDisposable Support"
  Private disposedValue As Boolean ' Zistite nadbytočné volania

  ' IDisposable
  Protected Overridable Sub Dispose(disposing As Boolean)
    ' disposedValue makes repeated Dispose calls no-ops.
    If Not Me.disposedValue Then
      If disposing Then
        ZoznamVybranychCennikov?.Clear()
        ZoznamVybranychCennikov = Nothing
        ' lCenaZKarty is disposed because it holds a currency reference.
        lCenaZKarty?.Dispose()
      End If

    End If
    Me.disposedValue = True
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    Dispose(True)
  End Sub
#End Region

  ''' <summary>
  ''' One selected price list, or the card price itself when JeCena is True. Nazov is the prefix
  ''' plus the list name, while NazovCennika keeps the bare name for origin texts.
  ''' </summary>
  Public Class CennikItem ' Reprezentuje jeden cennik, alebo aj vlastne cenu
    Implements IDisposable

    Public Sub New(ByVal lOid As Guid, ByVal lPopis As String, ByVal lNazov As String, ByVal lPlatnost As String, ByVal lTyp As tCennik.eTypCennika, ByVal lPlatiPreCenu As tCennik.eHladina, ByVal lSklady As String, ByVal lMena As tMena, ByVal lNieZlavy As Boolean)
      Me.Oid = lOid
      Me.NazovCennika = lNazov
      Me.Nazov = lPopis & lNazov
      Me.Platnost = lPlatnost
      Me.Typ = lTyp
      Me.PlatiPreCenu = lPlatiPreCenu
      Me.Sklady = lSklady
      Me.Mena = lMena
      Me.NieZlavy = lNieZlavy
    End Sub
#Region "Interface"

    Property Typ As tCennik.eTypCennika
    Property JeCena As Boolean
    Property CenaCennikova As Decimal
    Property CenaCennikovaS As Decimal
    Property CenaCennikovaBez As Decimal
    Property Platnost As String
    Property Nazov As String
    Property NazovCennika As String
    Property Oid As Guid
    Property PlatiPreCenu As tCennik.eHladina
    Property Sklady As String
    Property Mena As tMena
    Property NieZlavy As Boolean
    ''' <summary>
    ''' Compares the numeric values of two different enums, so a list matches only the level whose
    ''' value equals its PlatiPreCenu; Vsetky matches any level.
    ''' </summary>
    Function PlatiPreCenovuHladinu(ByVal pHladina As eCenoveHladiny) As Boolean
      If Me.PlatiPreCenu = tCennik.eHladina.Vsetky Then Return True

      Return Convert.ToInt32(Me.PlatiPreCenu) = Convert.ToInt32(pHladina)
    End Function

    ''' <summary>
    ''' Sklady is a string searched for the warehouse Guid text. An empty string or an empty
    ''' warehouse Guid means the list applies.
    ''' </summary>
    Function PlatiPreSklady(ByVal sklad As Guid) As Boolean
      If Me.Sklady.IsEmpty Then Return True

      If sklad.IsEmpty Then Return True

      Return Sklady.Contains(sklad.ToString)
    End Function

#End Region
#Region "Povod Ceny"

    ''' <summary>
    ''' Maps the price level to a price-origin value, choosing the "S" variant when CenaCennikovaS
    ''' is non-zero. Example: Cena_2 with CenaCennikovaS 12 gives Cena_2S. Customer and general
    ''' lists always give Ind_Cenník, and unmapped levels give Nedefinovaný.
    ''' </summary>
    Public Function DajPovodCeny() As ePovodCeny
      Dim DefaultResult As ePovodCeny = ePovodCeny.Nedefinovaný

      Dim JeDPH As Boolean = Not (Me.CenaCennikovaS = 0D)

      Select Case Me.PlatiPreCenu
        Case tCennik.eHladina.Cena_1
          DefaultResult = If(JeDPH, ePovodCeny.Cena_1S, ePovodCeny.Cena_1)
        Case tCennik.eHladina.Cena_2
          DefaultResult = If(JeDPH, ePovodCeny.Cena_2S, ePovodCeny.Cena_2)
        Case tCennik.eHladina.Cena_3
          DefaultResult = If(JeDPH, ePovodCeny.Cena_3S, ePovodCeny.Cena_3)
        Case tCennik.eHladina.Cena_4
          DefaultResult = If(JeDPH, ePovodCeny.Cena_4S, ePovodCeny.Cena_4)
        Case tCennik.eHladina.Cena_5
          DefaultResult = If(JeDPH, ePovodCeny.Cena_5S, ePovodCeny.Cena_5)
        Case tCennik.eHladina.Cena_6
          DefaultResult = If(JeDPH, ePovodCeny.Cena_6S, ePovodCeny.Cena_6)
        Case tCennik.eHladina.Cena_7
          DefaultResult = If(JeDPH, ePovodCeny.Cena_7S, ePovodCeny.Cena_7)
        Case tCennik.eHladina.Cena_8
          DefaultResult = If(JeDPH, ePovodCeny.Cena_8S, ePovodCeny.Cena_8)
      End Select


      If (Me.Typ = tCennik.eTypCennika.Na_zákazníka) Or (Me.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták) Then
        DefaultResult = ePovodCeny.Ind_Cenník
      End If


      Return DefaultResult
    End Function
#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Zistite nadbytočné volania

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
      If Not Me.disposedValue Then
        If disposing Then
          ' Releases the currency reference held by the item.
          Me.Mena = Nothing
        End If

      End If
      Me.disposedValue = True
    End Sub
#End Region

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
      ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
      Dispose(True)
    End Sub

  End Class

  ''' <summary>
  ''' Detached snapshot of the tCennik fields needed for filtering, with the currency reduced to its
  ''' code and Oid.
  ''' </summary>
  Public Class Cennik

    Property Oid As Guid
    Property Charakter As tCennik.eCharakterCennika
    Property Typ As tCennik.eTypCennika
    Property DruhCeny As eDruhCeny
    Property Platnost As tCennik.ePlatnost
    Property DatumOd As Date
    Property DatumDo As Date
    Property Nazov As String
    Property Mena As String
    Property MenaOid As Guid
    Property LenPreEShop As Boolean
    Property PlatiPreCenu As tCennik.eHladina
    Property Sklady As String
    Property NieZlavy As Boolean
  End Class
  ''' <summary>
  ''' Link of a price list to an organisation; Prevadzka is Guid.Empty for organisation-wide links.
  ''' </summary>
  Public Class CennikOrganizacia
    Public Property Cennik As Guid
    Public Property Organizacia As Guid
    Public Property Prevadzka As Guid

  End Class


End Class

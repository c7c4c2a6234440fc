' Extends the persistent catalog item with read-only values computed from XPO persistent-alias
' expressions, unit-of-measure choices, physical dimensions, and the stock recalculation and copy
' logic. Alias properties call EvaluateAlias, so they read related cards (tKarta), suppliers and
' EAN rows without stored columns of their own. Recalculation runs PrepocetKompletKatalogKarty to
' rebuild every card and then the item from summed movements. It then switches off application
' logic on every pending object, commits the unit of work and retries after a locking conflict.
' Copying goes through the base Kopia, re-points the main supplier and the chosen units to the
' copy's own rows, and zeroes stock values.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tKatalog
  Inherits XpoEcoSunStav
  Implements IOasisCeny
  Implements IStromKategorii


#Region "Klucove hodnoty katalogu"

  ''' <summary>
  ''' Číslo+Názov
  ''' </summary>
  <PersistentAlias("Concat(IIf(IsNullOrEmpty(Cislo),'',Cislo),' | ',IIf(IsNullOrEmpty(Nazov),'',Nazov))")>
  <ShowInGrid(InGrid.Dafault)> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CisloNazov", "Číslo+Názov")>
  Public ReadOnly Property CisloNazov As String
    Get
      ' A disposed object returns an empty string rather than evaluating the alias, which needs a
      ' live session.
      If Me.IsDisposed Then Return ""
      ' Null parts become empty before joining, so Cislo "A1" with no Nazov gives "A1 | ", and a
      ' Nothing result becomes String.Empty.
      Dim lVysledok = EvaluateAlias("CisloNazov")
      Return If(lVysledok Is Nothing, String.Empty, lVysledok.ToString)
    End Get
  End Property

  ''' <summary>
  ''' Ma viac EANov
  ''' </summary>
  <PersistentAlias("EANy.Count>0")>
  <ShowInGrid(InGrid.Skryty)> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ViacEANov", "Má viac EANov")>
  Public ReadOnly Property ViacEANov As Boolean
    Get
      ' True as soon as EanY holds at least one row, whatever the name suggests; Convert.ToBoolean
      ' turns a Nothing result into False.
      Return Convert.ToBoolean(EvaluateAlias("ViacEANov"))
    End Get
  End Property

  ''' <summary>
  ''' Ma parametre
  ''' </summary>
  <PersistentAlias("Parametre.Count>0")>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MaParametre", "Má parametre")>
  Public ReadOnly Property MaParametre As Boolean
    Get
      ' True when at least one Parametre row exists; a Nothing result reads as False.
      Return Convert.ToBoolean(EvaluateAlias("MaParametre"))
    End Get
  End Property

  ''' <summary>
  ''' Ma eshop popis
  ''' </summary>
  <PersistentAlias("not IsNullOrEmpty(EshopPopisRtf)")>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MaEshopPopis", "Má eshop popis")>
  Public ReadOnly Property MaEshopPopis As Boolean
    Get
      ' True only when EshopPopisRtf holds non-empty text.
      Return Convert.ToBoolean(EvaluateAlias("MaEshopPopis"))
    End Get
  End Property

  ''' <summary>
  ''' Zoznam EANov
  ''' </summary>
  <Size(SizeAttribute.Unlimited)> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ZoznamEAN", "Zoznam EANov")>
  Public Property ZoznamEAN As String
    Get
      ' Stored free text of unlimited size; nothing in this class derives it from the EANy rows.
      Return _zoznamEAN
    End Get
    Set(value As String)
      SetPropertyValue("ZoznamEAN", _zoznamEAN, value)
    End Set
  End Property

  ''' <summary>
  ''' Karty na skladoch
  ''' </summary>
  <PersistentAlias("[<tKarta>][Katalog = ^.Oid].LISTAGG(Sklad.Cislo,', ')")>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "KartyNaSkladoch", "Karty na skladoch")>
  Public ReadOnly Property KartyNaSkladoch As String
    Get
      ' The alias joins the Sklad.Cislo of every card belonging to this item with ", ". The joined
      ' text then passes through Retazce.ZotriedeniePrvkovVRetazci, and its result is what callers
      ' see.
      Dim lVysledok As String = DirectCast(EvaluateAlias("KartyNaSkladoch"), String)
      lVysledok = Retazce.ZotriedeniePrvkovVRetazci(lVysledok)
      Return lVysledok
    End Get
  End Property

  ''' <summary>
  ''' Dostupny Stav
  ''' </summary>
  <PersistentAlias("[<tKarta>][Katalog = ^.Oid].SUM(DisponibilnyStav)")>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DisponibilnyStav", "Disponibilný stav")>
  Public ReadOnly Property DisponibilnyStav As Decimal
    Get
      ' Sums DisponibilnyStav over all cards of the item; with no cards the Nothing result
      ' converts to 0. The sum is read as Double and then wrapped in a Decimal.
      Dim lStav As Double = Convert.ToDouble(EvaluateAlias("DisponibilnyStav"))
      Dim lVysledok As New Decimal(lStav)
      Return lVysledok
    End Get
  End Property

  ''' <summary>
  ''' Zoznam katalógových čísiel
  ''' </summary>
  <PersistentAlias("Concat(iif(not Dodavatelia.Exists(), iif(not IsNullOrEmpty(KatalogoveCislo), KatalogoveCislo+',',''),''),[Dodavatelia][not IsNull(KatalogoveCislo)].LISTAGG(KatalogoveCislo,', '))")>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ZoznamKatCisel", "Zoznam katalógových čísel")>
  Public ReadOnly Property ZoznamKatCisel As String
    Get
      ' With no supplier rows, the item's own KatalogoveCislo is used with a trailing comma, so
      ' "K7" gives "K7,". With suppliers, only their non-null catalog numbers are joined by ", ".
      Dim lVysledok As String = DirectCast(EvaluateAlias("ZoznamKatCisel"), String)
      Return lVysledok
    End Get
  End Property

  ''' <summary>
  ''' Zoznam dodávateľov
  ''' </summary>
  <PersistentAlias("Concat(iif(not Dodavatelia.Exists(), iif(not isnull(HlavnyDodavatel) and not IsNull(HlavnyDodavatel.Organizacia), HlavnyDodavatel.Organizacia.Nazov+',',''),''),[Dodavatelia][not IsNull(Organizacia)].LISTAGG(Organizacia.Nazov,', '))")>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ZoznamDodavatelov", "Zoznam dodávateľov")>
  Public ReadOnly Property ZoznamDodavatelov As String
    Get
      ' Same pattern as ZoznamKatCisel: with no supplier rows, the main supplier's organization
      ' name plus a comma is used, if that organization exists. Otherwise the names of all
      ' supplier organizations are joined.
      Dim lVysledok As String = DirectCast(EvaluateAlias("ZoznamDodavatelov"), String)
      Return lVysledok
    End Get
  End Property

#End Region ' Klucove hodnoty katalogu


  ''' <summary>
  ''' Chosen issue unit; when Nothing, VydajovaMJkod falls back to the base MJ code.
  ''' </summary>
  <NoForeignKey, ClearReference>
  Public Property VydajovaMJ As tMjPV
    Get
      Return _vydajovaMJ
    End Get
    Set(value As tMjPV)
      SetPropertyValue("VydajovaMJ", _vydajovaMJ, value)
    End Set
  End Property

  ''' <summary>
  ''' Chosen receipt unit; when Nothing, PrijmovaMJkod falls back to the base MJ code.
  ''' </summary>
  <NoForeignKey, ClearReference>
  Public Property PrijmovaMJ As tMjPV
    Get
      Return _prijmovaMJ
    End Get
    Set(value As tMjPV)
      SetPropertyValue("PrijmovaMJ", _prijmovaMJ, value)
    End Set
  End Property

  ''' <summary>
  ''' Unit used for excise duty, stored the same way as the issue and receipt units.
  ''' </summary>
  <NoForeignKey, ClearReference>
  Public Property SpotrebnaDanMJ As tMjPV
    Get
      Return _spotrebnaDanMJ
    End Get
    Set(value As tMjPV)
      SetPropertyValue("SpotrebnaDanMJ", _spotrebnaDanMJ, value)
    End Set
  End Property

  ''' <summary>
  ''' Gives MJ.Kod when no issue unit is chosen, else that unit's DefiniciaMJ.
  ''' </summary>
  <PersistentAlias("iif(isnull(VydajovaMJ),MJ.Kod,VydajovaMJ.DefiniciaMJ)")> <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajovaMJkod", "Výdajová MJ (kód)")>
  Public ReadOnly Property VydajovaMJkod As String
    Get
      Return CStr(EvaluateAlias("VydajovaMJkod"))
    End Get
  End Property

  ''' <summary>
  ''' Gives MJ.Kod when no receipt unit is chosen, else that unit's DefiniciaMJ.
  ''' </summary>
  <PersistentAlias("iif(isnull(PrijmovaMJ),MJ.Kod,PrijmovaMJ.DefiniciaMJ)")> <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijmovaMJkod", "Príjmová MJ (kód)")>
  Public ReadOnly Property PrijmovaMJkod As String
    Get
      Return CStr(EvaluateAlias("PrijmovaMJkod"))
    End Get
  End Property

  ''' <summary>
  ''' Units offered on receipt: the base unit plus the PrijmoveMJ rows valid for receipt or for both
  ''' directions.
  ''' </summary>
  Public ReadOnly Property PrijmoveMJAll As List(Of MJPVforList)
    Get
      Dim ZoradenyZoznam As List(Of MJPVforList) = GetMJZoznam(eUplatnitMJ.Príjem, PrijmoveMJ)
      Return ZoradenyZoznam
    End Get
  End Property

  ''' <summary>
  ''' For non-stock items every unit in the database is offered, with the item's base unit first.
  ''' </summary>
  Public ReadOnly Property VsetkyMJPreNeskladove As List(Of MJPVforList)
    Get
      Dim ZoradenyZoznam As List(Of MJPVforList) = GetMJZoznamPreNeskladove()
      Return ZoradenyZoznam
    End Get
  End Property

  ''' <summary>
  ''' Extra criteria ANDed into PolozkyFS. CriteriaOperator.And skips a Nothing operand, so when
  ''' unset only the item condition applies.
  ''' </summary>
  <NonPersistent()>
  Public Property FilterPohybov As CriteriaOperator


#Region "PolozkyFS"

  Public ReadOnly Property PolozkyFS As XPCollectionSun(Of tPolFS)
    Get
      ' Builds a new collection on every read, holding the lines whose card belongs to this item
      ' and that also match FilterPohybov.
      Return New XPCollectionSun(Of tPolFS)(Me.Session, CriteriaOperator.And(CriteriaOperator.Parse("SkladKarta.Katalog.Oid = ?", Me.Oid), FilterPohybov))
    End Get
  End Property

#End Region


  ''' <summary>
  ''' Puts the base unit first, then every tMJ whose Kod differs from the base code, so the base
  ''' unit is not listed twice. MJpv stays Nothing because these are general units, not
  ''' item-specific conversions.
  ''' </summary>
  Private Function GetMJZoznamPreNeskladove() As List(Of MJPVforList)
    Dim lMJpv As MJPVforList = Nothing
    Dim lZoznam As New List(Of MJPVforList)
    Dim tekDefinicia As String = String.Empty
    ' Without a base unit the query compares against an empty tekDefinicia.
    If Me.MJ IsNot Nothing Then
      lMJpv = New MJPVforList With {.MJ = Me.MJ, .MJpv = Nothing}
      lZoznam.Add(lMJpv)
      tekDefinicia = lMJpv.MJ.Kod
    End If

    Dim lZoznamMJ = (From m In New XPQuery(Of tMJ)(Me.Uow) Where m.Kod <> tekDefinicia Select m).ToList
    For Each jednotka In lZoznamMJ
      Dim jedna As New MJPVforList With {.MJ = jednotka, .MJpv = Nothing}
      lZoznam.Add(jedna)
    Next
    Return lZoznam

  End Function

  ''' <summary>
  ''' Builds the base unit plus the item-specific units for one direction. The specific units are
  ''' added only when the global ViacMJ setting is on. Example: base "ks", "bal" (receipt,
  ''' inseparable package) and "kart" (both directions). For Príjem the result is bal, kart; for
  ''' Výdaj it is ks, kart.
  ''' </summary>
  Private Function GetMJZoznam(pohyb As eUplatnitMJ, ZoznamMJPV As XPCollectionSun(Of tMjPV)) As List(Of MJPVforList)
    Dim lMJpv As MJPVforList = Nothing
    Dim lZoznam As New List(Of MJPVforList)
    If Me.MJ IsNot Nothing Then
      lMJpv = New MJPVforList With {.MJ = Me.MJ, .MJpv = Nothing}
      lZoznam.Add(lMJpv)
    End If


    If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ViacMJ Then
      For Each jednaMJ As tMjPV In ZoznamMJPV
        ' A unit qualifies when it applies to this movement direction or to both.
        If (jednaMJ.UplatnitNa = pohyb) Or (jednaMJ.UplatnitNa = eUplatnitMJ.PríjemVýdaj) Then
          Dim jedna As New MJPVforList With {.MJ = jednaMJ.MJ, .MJpv = jednaMJ}
          lZoznam.Add(jedna)
          ' An inseparable package removes the base-unit entry, so the base unit cannot be chosen
          ' beside it. Later removals find nothing and change nothing.
          If jedna.MJpv.Typ = eTypMJ.ObalNeoddeliteľný Then
            If lMJpv IsNot Nothing Then
              lZoznam.Remove(lMJpv)
            End If
          End If
        End If
      Next
    End If

    Return lZoznam

  End Function

  Public ReadOnly Property VydajoveMJAll As List(Of MJPVforList)
    Get
      Dim ZoradenyZoznam As List(Of MJPVforList) = GetMJZoznam(eUplatnitMJ.Výdaj, VydajoveMJ)
      Return ZoradenyZoznam
    End Get
  End Property

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MnozstevnaZlavaId", "Množstevná zľava")>
  <HromadnaZmenaPovolena("Nazov", False, Nothing, Nothing)>
  Public Property MnozstevnaZlavaId As tZlavaMnozstevna
    Get
      Return _MnozstevnaZlavaId
    End Get
    Set(value As tZlavaMnozstevna)
      SetPropertyValue("MnozstevnaZlavaId", _MnozstevnaZlavaId, value)
    End Set
  End Property


#Region "Prepocet Katalogu a Karty"

  ''' <summary>
  ''' Holds BeziPrepocet for the whole run. It recalculates, switches off application logic on every
  ''' object about to be saved, and commits. After a locking conflict it reloads this item and
  ''' repeats the whole process.
  ''' </summary>
  Public Sub PrepocetJednejKomplet(ByVal polozky As List(Of PolSum), ByVal polozkyObj As List(Of PolSumObj), ByVal DennyPredaj As List(Of PolSumDenny), ByVal KartyNaPrepocet As List(Of tKarta))
    Me.BeziPrepocet = True

    PrepocetKompletKatalogKarty(polozky, polozkyObj, DennyPredaj, KartyNaPrepocet)
    ' Must follow the recalculation so that the cards it modified are already among the objects to
    ' save.
    VypniAplikacnuLogikuNaVsetkych()

    Me.Uow.CommitChanges()

    If Me.Uow.BolaLockingException Then
      Me.Uow.ResetLockingException()

      ' Reloading brings the item back to the database state the other writer left before
      ' recalculating again.
      Me.Uow.Reload(Me)

      ' Passing Nothing makes PrepocetKompletKatalogKarty read cards and sums afresh for this item
      ' instead of reusing the caller's lists.
      Me.PrepocetJednejKomplet(Nothing, Nothing, Nothing, Nothing)
    End If

    ' The nested retry clears the flag itself; the outer call clears it again only after the retry
    ' has returned.
    Me.BeziPrepocet = False
  End Sub

  ''' <summary>
  ''' Written from the callers (PrepocetJednejKomplet, tKarta.PrepocetJednejKomplet, PrepoctyOasis.PrepocetStavovPriemCien*):
  ''' rebuilds the cards of this item and then the item itself from the sums of the document lines, the order lines
  ''' and the day's sale. The lists come from PrepoctyOasis for a whole block of items; Nothing reads them for this
  ''' item (and all its cards) alone. Pure transfers count on the cards only (their rows carry no KatalogOid).
  ''' </summary>
  Public Sub PrepocetKompletKatalogKarty(ByVal polozky As List(Of PolSum), ByVal polozkyObj As List(Of PolSumObj), ByVal DennyPredaj As List(Of PolSumDenny), ByVal KartyNaPrepocet As List(Of tKarta))
    ' The Oid is kept in a local Guid that the query and filter lambdas below capture.
    Dim katalogOid As Guid = Me.Oid
    Dim katalogy As New List(Of Guid) From {katalogOid}
    ' Each list the caller omits is loaded for this item only; the one-element katalogy list
    ' limits the sums to it.
    If KartyNaPrepocet Is Nothing Then KartyNaPrepocet = New XPQuery(Of tKarta)(Me.Uow).Where(Function(k) k.Katalog.Oid = katalogOid).ToList()
    If polozky Is Nothing Then polozky = PrepoctyOasis.SumyPohybovKariet(Me.Uow, katalogy)
    If polozkyObj Is Nothing Then polozkyObj = PrepoctyOasis.SumyObjednavok(Me.Uow, katalogy)
    If DennyPredaj Is Nothing Then DennyPredaj = PrepoctyOasis.SumyDennehoPredaja(Me.Uow, katalogy)

    Dim dennyKatalog As Decimal = 0D
    ' Each card is recalculated from its own movement rows, while the order sums are passed to
    ' every card unfiltered. Daily sales add up per card, so cards selling 2 and 3 give the item
    ' VydajDenny 5.
    For Each karta As tKarta In KartyNaPrepocet
      Dim kartaOid As Guid = karta.Oid
      karta.PrepocitajStavKarty(polozky.Where(Function(p) p.KartaOid = kartaOid).AsQueryable(), polozkyObj)
      karta.VydajDenny = DennyPredaj.Where(Function(p) p.KartaOid = kartaOid).Sum(Function(p) p.SumVydaj)
      dennyKatalog += karta.VydajDenny
    Next

    ' Runs after the cards and uses only rows tagged with this item's KatalogOid, not the card
    ' totals.
    Me.AktualizujStav(polozky.Where(Function(p) p.KatalogOid = katalogOid).AsQueryable())
    Me.VydajDenny = dennyKatalog
  End Sub

  ''' <summary>
  ''' Flags every object pending save in the unit of work, not only this item.
  ''' </summary>
  Private Sub VypniAplikacnuLogikuNaVsetkych()
    For Each p As XPObjectObneDor In Me.Uow.GetObjectsToSave
      p.AplikacnaLogikaVypnuta = True
    Next
  End Sub

  ''' <summary>
  ''' Looks up this item's card in each given warehouse, one FindObject per warehouse. Warehouses
  ''' without a card are skipped, so the list can be shorter than the input.
  ''' </summary>
  Private Function NaplnZoznamKarietPrePrepocet(sklady As IQueryable(Of Guid)) As List(Of tKarta)
    Dim zoznam As New List(Of tKarta)
    For Each s In sklady
      Dim karta As tKarta = Me.Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid=? and Sklad.Oid=?", Me.Oid, s))
      If karta Is Nothing Then Continue For

      zoznam.Add(karta)
    Next s

    Return zoznam
  End Function

#End Region ' Prepocet Katalogu a Karty


  ''' <summary>
  ''' Runs for newly created objects: the variant codes are always cleared, and the VAT default
  ''' applies only when application logic is on.
  ''' </summary>
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()

    Me.VariantKod = String.Empty
    Me.UniqueCisloVariantKod = String.Empty

    If Me.AplikacnaLogikaVypnuta Then Return

    ' A non-VAT-payer item takes the unit of work's DphSadzbaNeplatca rate.
    If Not Me.PlatcaDPH Then
      Me.DphSadzba = Me.Uow.DphSadzbaNeplatca
    End If
  End Sub

#Region "Kopirovat Tovar"

  ''' <summary>
  ''' Copies the item and zeroes its stock figures. Main supplier and chosen units are re-pointed to
  ''' the copy's own rows, and settings decide whether variants and purchase prices are kept.
  ''' </summary>
  Public Overrides Function Kopia() As XPObjectObneDor
    Dim lKopia = DirectCast(MyBase.Kopia(), tKatalog)
    Call VynulujKopiu(lKopia)

    If Me.HlavnyDodavatel IsNot Nothing AndAlso Me.HlavnyDodavatel.Organizacia IsNot Nothing Then
      ' Looks up the copy's own supplier relation with the same organization, so the copy does not
      ' point at the original's relation row.
      lKopia.HlavnyDodavatel = lKopia.Dodavatelia.NajdiObjekt(Of tOrganizaciaRelacia)(CriteriaOperator.Parse("Organizacia.Oid = ?", Me.HlavnyDodavatel.Organizacia.Oid))
    End If

    ' nakopirovat MJ
    For Each povodnaMJ In Me.VsetkyMJ
      ' Each unit copy is attached to the new item. Reference comparison maps the chosen issue and
      ' receipt units to their copies.
      Dim mjNova As tMjPV = DirectCast(povodnaMJ.Kopia, tMjPV)
      mjNova.Katalog = lKopia

      If povodnaMJ Is Me.VydajovaMJ Then lKopia.VydajovaMJ = mjNova
      If povodnaMJ Is Me.PrijmovaMJ Then lKopia.PrijmovaMJ = mjNova
    Next povodnaMJ

    lKopia.KatalogoveCislo = Me.KatalogoveCislo   'kopia dostane katalogove cislo rodicovskeho tovaru
    ' The catalog number is set before VariantZapisuj runs.
    lKopia.VariantZapisuj()

    'varianty 
    For Each var As tKatalog In lKopia.Varianty
      Call VynulujKopiu(var)
    Next

    ' With the Kaktus setting the copy drops its catalog number and its variants are deleted after
    ' being zeroed.
    If Me.oAplikaciaData.SpolocneAppData.Kaktus Then
      lKopia.KatalogoveCislo = Nothing
      Me.Uow.Delete(lKopia.Varianty)
    End If

    ' Unless the setting allows carrying purchase prices over, all purchase price fields are
    ' zeroed and their validity is reset to Date.MinValue.
    If Not DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PriKopiiKartyPreniestNakupneCeny Then
      lKopia.CenaNakupSDph = 0
      lKopia.CenaNakupBezDph = 0
      lKopia.CenaNakupBezDphOn = 0
      lKopia.CenaNakupCm = 0
      lKopia.CenaNakupSDphS = 0
      lKopia.CenaNakupBezDphS = 0
      lKopia.PlatnostCenaNakup = Date.MinValue
    End If
    lKopia.MaZmenyManualne = True

    Return lKopia
  End Function

  ''' <summary>
  ''' Public entry that zeroes this object's own stock figures.
  ''' </summary>
  Public Sub VynulujKopiu()
    VynulujKopiu(Me)
  End Sub

  ''' <summary>
  ''' Clears the current state through VynulujStav, then the "00" opening values and the daily
  ''' issue.
  ''' </summary>
  Private Sub VynulujKopiu(ByVal lKopia As tKatalog)
    lKopia.VynulujStav()
    lKopia.Stav00 = 0
    lKopia.CenaPriem00 = 0
    lKopia.CenaPriemBezON00 = 0
    lKopia.A_Hodnota00 = 0
    lKopia.B_Hodnota00 = 0
    lKopia.VydajDenny = 0
  End Sub

  ''' <summary>
  ''' Delegates to the shared tKarta method, using the item passed in rather than Me.
  ''' </summary>
  Public Function Kopia_KopirovatDoSkladu(ByVal pUow As UnitOfWorkEcoSun, ByVal pKatalog As tKatalog, ByVal pSklad As tSklad) As tKarta
    Return tKarta.Kopia_KopirovatDoSkladu(pUow, pKatalog, pSklad)
  End Function

#End Region ' Kopirovat Tovar


#Region "Rozmer tovaru a vlastnosti"

  ''' <summary>
  ''' The dimension fields here can all be changed in bulk edits.
  ''' </summary>
  <HromadnaZmenaPovolena()> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Dlzka", "Dĺžka")>
  Public Property Dlzka As Decimal
    Get
      Return _dlzka
    End Get
    Set(value As Decimal)
      SetPropertyValue("Dlzka", _dlzka, value)
    End Set
  End Property

  <HromadnaZmenaPovolena()> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Sirka", "Šírka")>
  Public Property Sirka As Decimal
    Get
      Return _sirka
    End Get
    Set(value As Decimal)
      SetPropertyValue("Sirka", _sirka, value)
    End Set
  End Property

  <HromadnaZmenaPovolena()> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Vyska", "Výška")>
  Public Property Vyska As Decimal
    Get
      Return _vyska
    End Get
    Set(value As Decimal)
      SetPropertyValue("Vyska", _vyska, value)
    End Set
  End Property

  <HromadnaZmenaPovolena()> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ObjemFENREVEL", "Objem")>
  Public Property Objem As Decimal
    Get
      Return _objem
    End Get
    Set(value As Decimal)
      SetPropertyValue("Objem", _objem, value)
    End Set
  End Property

  <HromadnaZmenaPovolena()> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Plocha", "Plocha")>
  Public Property Plocha As Decimal
    Get
      Return _plocha
    End Get
    Set(value As Decimal)
      SetPropertyValue("Plocha", _plocha, value)
    End Set
  End Property

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Hmotnost", "Hmotnosť")>
  <HromadnaZmenaPovolena()> Public Property Hmotnost As Decimal
    Get
      Return _hmotnost
    End Get
    Set(value As Decimal)
      SetPropertyValue("Hmotnost", _hmotnost, value)
    End Set
  End Property

  ''' <summary>
  ''' Free-text size of up to 100 characters; RozmerBezDlzky parses it.
  ''' </summary>
  <Size(100)> Public Property Rozmer As String
    Get
      Return _rozmer
    End Get
    Set(value As String)
      SetPropertyValue("Rozmer", _rozmer, value)
    End Set
  End Property

  ''' <summary>
  ''' No 'x' gives "". One 'x' gives the whole trimmed Rozmer. With two or more, the text before the
  ''' second 'x' is kept. Trace for "10x20x3000": the first 'x' is at index 2, the rest "20x3000"
  ''' has its 'x' at 2, so Substring(0, 5) gives "10x20".
  ''' </summary>
  <PersistentAlias("Trim(Iif(Contains(IsNull(Rozmer, ''), 'x'), Iif(Contains(Substring(Rozmer, CharIndex('x', Rozmer) + 1), 'x'), Substring(Rozmer, 0, CharIndex('x', Rozmer) + 1 + CharIndex('x', Substring(Rozmer, CharIndex('x', Rozmer) + 1))), Rozmer), ''))")>
  <ShowInGrid(InGrid.Nikdy)> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozmerBezDlzky", "Rozmer bez dĺžky")>
  Public ReadOnly Property RozmerBezDlzky As String
    Get
      Return EvaluateAlias("RozmerBezDlzky")
    End Get
  End Property

  <Size(100)> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Akost", "Akosť")>
  Public Property Akost As String
    Get
      Return _akost
    End Get
    Set(value As String)
      SetPropertyValue("Akost", _akost, value)
    End Set
  End Property

  <Size(100)> Public Property Norma As String
    Get
      Return _norma
    End Get
    Set(value As String)
      SetPropertyValue("Norma", _norma, value)
    End Set
  End Property

  <Size(100)> Public Property Atest As String
    Get
      Return _atest
    End Get
    Set(value As String)
      SetPropertyValue("Atest", _atest, value)
    End Set
  End Property

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "JeJCD", "Je JCD")>
  Public Property JeJCD As Boolean
    Get
      Return _jeJCD
    End Get
    Set(value As Boolean)
      SetPropertyValue("JeJCD", _jeJCD, value)
    End Set
  End Property

  ''' <summary>
  ''' Stored count as entered; price logic reads it through GetPocetMJ.
  ''' </summary>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PocetMJ", "Počet MJ")>
  Public Property PocetMJ As Decimal
    Get
      Return _pocetMJ
    End Get
    Set(value As Decimal)
      SetPropertyValue("PocetMJ", _pocetMJ, value)
    End Set
  End Property

  ''' <summary>
  ''' Zero or negative PocetMJ is reported as 1, so 0 gives 1 and 12 gives 12.
  ''' </summary>
  Public ReadOnly Property GetPocetMJ As Decimal Implements IOasisCeny.GetPocetMJ
    Get
      Return If(Me.PocetMJ > 0, Me.PocetMJ, 1)
    End Get
  End Property

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VyziadanaCena", "Vyžiadaná cena")>
  Public Property VyziadanaCena As Boolean
    Get
      Return _vyziadanaCena
    End Get
    Set(value As Boolean)
      SetPropertyValue("VyziadanaCena", _vyziadanaCena, value)
    End Set
  End Property

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "CpNeskladovaAkoPraca", "Neskladová položka ako práca v CP")>
  Public Property CpNeskladovaAkoPraca As Boolean
    Get
      Return _cpNeskladovaAkoPraca
    End Get
    Set(value As Boolean)
      SetPropertyValue("CpNeskladovaAkoPraca", _cpNeskladovaAkoPraca, value)
    End Set
  End Property

  <HromadnaZmenaPovolena()> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "VyziadaneMnozstvo", "Vyžiadané množstvo")>
  Public Property VyziadaneMnozstvo As Boolean
    Get
      Return _vyziadaneMnozstvo
    End Get
    Set(value As Boolean)
      SetPropertyValue("VyziadaneMnozstvo", _vyziadaneMnozstvo, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Skryty)> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ZakazRefVratenia", "Vypnutá referencia vrátenia")>
  Public Property ZakazRefVratenia As Boolean
    Get
      Return _ZakazRefVratenia
    End Get
    Set(value As Boolean)
      SetPropertyValue("ZakazRefVratenia", _ZakazRefVratenia, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Skryty)> <Size(100)> <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Dopln_No1", "Dopln. No1")>
  Public Property Dopln_No1 As String
    Get
      Return _dopln_No1
    End Get
    Set(value As String)
      SetPropertyValue("Dopln_No1", _dopln_No1, value)
    End Set
  End Property

  ''' <summary>
  ''' The NBZ fields are hidden in the grid and bulk-editable, but differ in size: 02 up to 255
  ''' characters, 03 unlimited, 04 to 06 up to 100.
  ''' </summary>
  <ShowInGrid(InGrid.Skryty)>
  <Size(255)>
  <HromadnaZmenaPovolena()>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NBZ_pole02", "NBZ 02")>
  Public Property NBZ_pole02 As String
    Get
      Return _nBZ_Pole02
    End Get
    Set(value As String)
      SetPropertyValue("NBZ_pole02", _nBZ_Pole02, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Skryty)>
  <Size(SizeAttribute.Unlimited)>
  <HromadnaZmenaPovolena()>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NBZ_Pole03", "NBZ 03")>
  Public Property NBZ_Pole03 As String
    Get
      Return _nBZ_Pole03
    End Get
    Set(value As String)
      SetPropertyValue("NBZ_Pole03", _nBZ_Pole03, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Skryty)>
  <Size(100)>
  <HromadnaZmenaPovolena()>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NBZ_Pole04", "NBZ 04")>
  Public Property NBZ_Pole04 As String
    Get
      Return _nBZ_Pole04
    End Get
    Set(value As String)
      SetPropertyValue("NBZ_Pole04", _nBZ_Pole04, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Skryty)>
  <Size(100)>
  <HromadnaZmenaPovolena()>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NBZ_Pole05", "NBZ 05")>
  Public Property NBZ_Pole05 As String
    Get
      Return _nBZ_Pole05
    End Get
    Set(value As String)
      SetPropertyValue("NBZ_Pole05", _nBZ_Pole05, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Skryty)>
  <Size(100)>
  <HromadnaZmenaPovolena()>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NBZ_Pole06", "NBZ 06")>
  Public Property NBZ_Pole06 As String
    Get
      Return _nBZ_Pole06
    End Get
    Set(value As String)
      SetPropertyValue("NBZ_Pole06", _nBZ_Pole06, value)
    End Set
  End Property
#End Region ' Rozmer tovaru a vlastnosti

End Class

' Defines the XPO document type for CP/CD records and two documents built on the shared document
' hierarchy: tDokladCD, stored in its parent's table, and tDokladPDFV. tDokladCPCD keeps its
' number in step with its type and date through OnChanged and OnSaving. It remembers the number it
' was loaded with, so a type change within the same number series can restore that number. After
' each save it may clone itself into the following accounting year through a separate unit of
' work, and a non-persistent flag blocks re-entry while it does. It also creates follow-up orders
' and invoices from itself, builds a one-row print summary, and drops signed attachments when
' copied.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Doklad CP/CD", "Doklady CP/CD")>
<Aplikacia(eAplikaciaTyp.EcoSunX)>
Public Class tDokladCPCD
  Inherits tDoklad

  ''' <summary>
  ''' Builds a validator bound to tDokladCPCD and registers it through PridajValidator before
  ''' InitValidator, so each constructed instance, including tDokladCD, validates with these rules.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
    Dim val As New tDokladCPCDValidator(GetType(tDokladCPCD))
    MyBase.InitValidator(PridajValidator(val))
  End Sub

  Protected Overrides Sub OnLoaded()
    MyBase.OnLoaded()
    ' Captures the number as loaded. OnChanged restores it when the type is switched to one that
    ' uses the same number series, so toggling the type does not draw a new number.
    _CisloPred = Cislo
  End Sub

  ''' <summary>
  ''' Overrides the base check so the locked-period rule does not apply to this document type.
  ''' </summary>
  Protected Overrides Function IgnorovatZamknuteObdobie() As Boolean
    Return True ' nastavit aby ignoroval pre CPCD
  End Function

  <Aggregated, Association("DokladCPCD-Prilohy", GetType(tPrilohaRocna))>
  Public ReadOnly Property Prilohy As XPCollectionSun ' Uow.mj
    Get
      Return CType(GetCollection("Prilohy"), XPCollectionSun)
    End Get
  End Property

  <PersistentAlias("Prilohy.Count>0"), ShowInGrid(InGrid.Zakladny)>
  <System.ComponentModel.DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "Priloha", "Príloha")>
  Public ReadOnly Property Priloha As Boolean
    Get
      ' Evaluates the persistent alias, so the result is True as soon as Prilohy holds at least
      ' one attachment.
      Return Convert.ToBoolean(EvaluateAlias("Priloha"))
    End Get
  End Property

  Public ReadOnly Property UdalostiDokladu As XPCollectionSun(Of tUdalostZaznam)
    Get
      If Oid = Guid.Empty Then Return Nothing 'v zozname neviem zistit
      Dim udalosti As New XPCollectionSun(Of tUdalostZaznam)(Session, CriteriaOperator.Parse("DokladOid = ?", Oid))
      udalosti.NoSecurity = True
      Return udalosti
    End Get
  End Property

  Private _Vybavena As String
  <System.ComponentModel.DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "Vybavena", "Vybavená")>
  <Size(100), ShowInGrid(InGrid.Defaultne)>
  Public Property Vybavena() As String
    Get
      Return _Vybavena
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Vybavena", _Vybavena, value)
    End Set
  End Property

  Private _DokladOD As tDokladODPFV
  <System.ComponentModel.DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "DokladOD", "Doklad OBJD")>
  <Association("DokladCPCD-DokladOPF")>
  Public Property DokladOD() As tDokladODPFV
    Get
      Return _DokladOD
    End Get
    Set(value As tDokladODPFV)
      SetPropertyValue(Of tDokladODPFV)("DokladOD", _DokladOD, value)
    End Set
  End Property

  <Aggregated, Association("DokladCPCD-PolCPCD", GetType(tPolCPCD))>
  Public ReadOnly Property Polozky() As XPCollectionSun ' Uow.mj
    Get
      Return CType(GetCollection("Polozky"), XPCollectionSun)
    End Get
  End Property

  <System.ComponentModel.DXDisplayName(GetType(tBjVysledokVyroby), "EcoSunDataRes", "Parametre", "Parametre"), Aggregated()>
  <Association("CenPon-KatalogParameter", GetType(tKatalogParameter))>
  Public ReadOnly Property Parametre() As XPCollectionSun(Of tKatalogParameter)
    Get
      Return CType(GetCollection(Of tKatalogParameter)("Parametre"), XPCollectionSun(Of tKatalogParameter))
    End Get
  End Property

  <Association("DokladCPCD-DphPolozka", GetType(tDphNedanova)), Aggregated>
  <Nekopirovat>
  Public Overridable ReadOnly Property DphPolozky() As XPCollectionSun 'UOW.nn
    Get
      Return CType(GetCollection("DphPolozky"), XPCollectionSun)
    End Get
  End Property

  ''' <summary>
  ''' PolozkyObjectType, PolozkyBase and DphPolozkyBase give the base class this type's item class
  ''' and its own item and VAT collections.
  ''' </summary>
  Public Overrides ReadOnly Property PolozkyObjectType As Type
    Get
      Return GetType(tPolCPCD)
    End Get
  End Property

  Public Overrides ReadOnly Property PolozkyBase As XPCollectionSun
    Get
      Return Polozky
    End Get
  End Property
  Public Overrides ReadOnly Property DphPolozkyBase As XPCollectionSun
    Get
      Return DphPolozky
    End Get
  End Property

  Private _ponukaZKatalogu As Boolean
  Public Property PonukaZKatalogu As Boolean
    Get
      Return _ponukaZKatalogu
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("PonukaZKatalogu", _ponukaZKatalogu, value)
    End Set
  End Property

  Private _CisloPred As Int64

  Public ReadOnly Property CisloPred As Int64
    Get
      Return _CisloPred
    End Get
  End Property

  Private _cislo As Int64
  ''' <summary>
  ''' V2.8.1350 - prisla poziadavka ze CP/CD budu mat cisla
  ''' </summary>
  <System.ComponentModel.DXDisplayName(GetType(tDokladCP), "EcoSunDataRes", "Cislo", "Číslo")>
  <DevExpress.Utils.Filtering.FilterLookup>
  Public Property Cislo As Int64
    Get
      Return _cislo
    End Get
    Set(value As Int64)
      SetPropertyValue(Of Int64)("Cislo", _cislo, value)
    End Set
  End Property

  Private _datumPlatnosti As Date
  <ShowInGrid(InGrid.Defaultne)>
  <System.ComponentModel.DXDisplayName(GetType(tDokladCPCD), "EcoSunDataRes", "DatumPlatnosti", "Dátum platnosti")>
  Public Property DatumPlatnosti() As Date
    Get
      Return _datumPlatnosti
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("DatumPlatnosti", _datumPlatnosti, value)
    End Set
  End Property

  Private _dodaciePodmienky As String
  <System.ComponentModel.DXDisplayName(GetType(tDokladCPCD), "EcoSunDataRes", "DodaciePodmienky", "Dodacie podmienky")>
  <Size(100), System.ComponentModel.Description("Dodacie podmienky")>
  Public Property DodaciePodmienky() As String
    Get
      Return _dodaciePodmienky
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("DodaciePodmienky", _dodaciePodmienky, value)
    End Set
  End Property

  Private _stav As tStavCPCD
  ''' <summary>
  ''' Persisted under the column StavCPCD rather than the property name. BeginEdit seeds it for new
  ''' records.
  ''' </summary>
  <Persistent("StavCPCD")>
  <System.ComponentModel.DXDisplayName(GetType(tDokladCPCD), "EcoSunDataRes", "Stav", "Stav")>
  Public Property Stav() As tStavCPCD
    Get
      Return _stav
    End Get
    Set(value As tStavCPCD)
      SetPropertyValue(Of tStavCPCD)("Stav", _stav, value)
    End Set
  End Property

  Private _zaz_Hov As String
  <Size(100)>
  <System.ComponentModel.DXDisplayName(GetType(tDokladCPCD), "EcoSunDataRes", "Zaz_hov", "Zaz_hov")>
  Public Property Zaz_hov() As String ' v2.3.1203 pridane
    Get
      Return _zaz_Hov
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Zaz_hov", _zaz_Hov, value)
    End Set
  End Property

  Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
    MyBase.OnChanged(propertyName, oldValue, newValue)

    ' Base change handling has already run. Only the renumbering below is suppressed when
    ' application logic is off.
    If AplikacnaLogikaVypnuta Then Exit Sub

    If propertyName = "Typ" Then
      Dim iTyp As tDokladTyp = CType(newValue, tDokladTyp)

      ' Number series are compared by reference, so two types with no series also count as the
      ' same. For the same series, the loaded number comes back; for a different one, a fresh
      ' number is drawn. E.g. a document loaded as 15, switched to a type of another series and
      ' back again, ends up as 15.
      If iTyp?.CiselnyRad Is TypPred?.CiselnyRad Then
        Cislo = CisloPred
      Else
        SetCislo(iTyp)
      End If
      ' Notifies any subscriber of the type change with False, then ends the edit.
      VypisInfoZmenaTypu?.Invoke(False)
      EndEdit()
    End If

    If propertyName = "Datum" Then
      ' SetCislo passes Datum to the number lookup, so an unsaved record's number follows its
      ' date. Saved records keep the number they already have.
      If Not Me.NovyZaznam Then
        Exit Sub
      End If
      SetCislo(Typ)
      EndEdit()
    End If
  End Sub

  Protected Overrides Sub OnSaved()
    MyBase.OnSaved()
    If AplikacnaLogikaVypnuta Then Exit Sub
    ' Cloning into the next year runs only after a completed save. NeklonujDoDalsiehoRoku lets a
    ' caller or KlonujDoRoku itself suppress it.
    If Not NeklonujDoDalsiehoRoku Then KlonujDoRoku()
  End Sub

  Protected Overrides Sub OnSaving()
    If AplikacnaLogikaVypnuta Then
      MyBase.OnSaving()
      Exit Sub
    End If

    If Me.NovyZaznam Then
      ' A new record gets its number before the base save logic runs, so the row is written with
      ' it.
      SetCislo(Typ)  'aby sa vystavil
    End If

    MyBase.OnSaving()

    ' With RapidPS and a type priced by Cena_2, the partner discount amount is recomputed from the
    ' percentage after the base save logic has run. E.g. Celkom 250 at 4 % gives 250 * 0.04 = 10,
    ' rounded by ZaokruhlenieDokladov. A zero percentage leaves the existing amount untouched.
    If AplikaciaDataEcoSun.SpolocneAppData.RapidPS AndAlso Typ?.AkaCena = eAkaCenaTyp.Cena_2 Then
      If ZlavaPartnerPercento <> 0 Then
        ZlavaPartner = Round2(Celkom * (ZlavaPartnerPercento / 100), Konstanty.ZaokruhlenieDokladov)
      End If
    End If
  End Sub

  Public Overrides Sub BeginEdit()
    MyBase.BeginEdit()
    If NovyZaznam Then
      ' New records start in the state whose Popis is Rozpracovaná. If no such state exists,
      ' FindObject yields Nothing and Stav stays empty.
      Stav = CType(Uow.FindObject(GetType(tStavCPCD), CriteriaOperator.Parse("Popis = ?", "Rozpracovaná")), tStavCPCD)
    End If
  End Sub

  Public Sub SetCislo(ByVal lTyp As tDokladTyp)

    ' Assigns Cislo from NajdiMaxCisloDokladu, looked up over the Cislo and Datum fields in the
    ' CiselnyRad mode. OnChanged, OnSaving and outside callers all number the document through
    ' here.
    Cislo = NajdiMaxCisloDokladu("Cislo", "Datum", tDoklad.eAkyCiselnyRad.CiselnyRad)
    Return
  End Sub

  Public Sub NakopirujKategorie(pol As tKartaSkladova)
    ' Each component's category and print flag go onto the item one position further on: component
    ' 0 fills item 1, and item 0 is left as it is. E.g. three components fill items 1 to 3.
    ' Polozky must already hold at least one more item than there are components.
    For iNDX = 0 To pol.Komponenty.Count - 1
      CType(Polozky(iNDX + 1), tPolCPCD).KategoriaPolCP = pol.Komponenty(iNDX).KategoriaPolCP 'pre prvy je kategoria nastavena co ne?
      CType(Polozky(iNDX + 1), tPolCPCD).Netlacit = pol.Komponenty(iNDX).Netlacit 'pre prvy je kategoria nastavena co ne?
    Next
  End Sub

  Public Function VytvorOBJD(ByVal AjPF As Boolean, ByVal NaSklad As tSklad) As tDokladODPFV
    ' The order is created in this document's unit of work, and the whole unit is committed, so
    ' pending edits of this document are saved together with it.
    Dim d As New tDokladODPFV(Uow)
    d.VytvorObjednavkuZPoloziek(Me, AjPF, NaSklad, Nothing)
    Uow.CommitChanges()
    Return d
  End Function


  Public Function VytvorOBJV(ByVal AjPF As Boolean, ByVal NaSklad As tSklad) As tDokladOVPFD
    ' Same pattern as VytvorOBJD, filling a tDokladOVPFD through VytvorObjednavku.
    Dim d As New tDokladOVPFD(Uow)
    d.VytvorObjednavku(Me, AjPF, NaSklad)
    Uow.CommitChanges()
    Return d
  End Function

  Public Function VytvorVE(ByVal NaSklad As tSklad, ByVal lVybranyTypDokladu As Integer) As tDokladVE
    ' Same commit pattern. lVybranyTypDokladu is passed straight to VytvorFA.
    Dim d As New tDokladVE(Uow)
    d.VytvorFA(Me, NaSklad, lVybranyTypDokladu)
    Uow.CommitChanges()
    Return d
  End Function

  ''' <summary>
  ''' Not stored. While True, OnSaved skips yearly cloning. KlonujDoRoku raises it for the duration
  ''' of a clone, so a save of this object during cloning does not start another clone.
  ''' </summary>
  <NonPersistent>
  Public NeklonujDoDalsiehoRoku As Boolean

  Private Sub KlonujDoRoku()
    Dim meno As String
    Dim okamzityklonovat As Boolean
    Dim UnitNaKlonovanie As UnitOfWorkEcoSun

    ' Only documents marked by Preneseny or a ZdrojRok are propagated, and nothing happens when
    ' the current year is flagged UzavretyFENREVEL.
    If Preneseny Or ZdrojRok IsNot Nothing Then
      If Uow.AplikaciaData.ROT.AppRok.UzavretyFENREVEL Then
        Exit Sub
      End If

      NeklonujDoDalsiehoRoku = True
      meno = String.Empty
      Dim vynechPriaZdrojClonoveanie As New List(Of String)
      ' For a calendar year, the target is the start year plus one. Otherwise the following year
      ' is looked up; when none exists, the flag is reset and cloning stops.
      If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
        Dim dalsiaR As Integer = AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Year + 1
        UnitNaKlonovanie = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, dalsiaR, eAplikaciaTyp.EcoSunX, "1")
      Else
        Dim dalsearrok As AppRok = AplikaciaDataEcoSun.ROTDict.NasledujuciRok(AplikaciaDataEcoSun.ROT.AppRok)
        If dalsearrok Is Nothing Then
          NeklonujDoDalsiehoRoku = False
          Exit Sub
        End If
        UnitNaKlonovanie = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, dalsearrok.Rok, eAplikaciaTyp.EcoSunX, "1")
      End If

      If UnitNaKlonovanie IsNot Nothing Then
        ' CloneRocna receives okamzityklonovat as False, an empty exclusion list and an empty
        ' name. The target unit is committed only when a clone is returned, and a Nothing unit
        ' skips cloning.
        Dim cl As tDokladCPCD = ClonerHelper.CloneRocna(okamzityklonovat, vynechPriaZdrojClonoveanie, Uow, Me, UnitNaKlonovanie, meno)
        If cl IsNot Nothing Then
          UnitNaKlonovanie.CommitChanges()
        End If
      End If
      NeklonujDoDalsiehoRoku = False
    End If
  End Sub

  Public Overrides Sub UlohyPrepocet()
    MyBase.UlohyPrepocet()
    ' After the base recalculation, each task's CisloDokladu is refreshed to the document number
    ' as text.
    For Each uloha In Ulohy
      uloha.CisloDokladu = Cislo.ToString
    Next

  End Sub

  Private _zdrojRok As String
  <Size(20)>
  <Neklonovatrocna>
  <System.ComponentModel.DXDisplayName(GetType(tDokladCPCD), "EcoSunDataRes", "ZdrojRok", "Zdrojový rok")>
  <Nekopirovat>
  Public Property ZdrojRok As String ' Zdrojový rok
    Get
      Return _zdrojRok
    End Get
    Set(value As String)
      ' ZdrojRok and Preneseny both carry Neklonovatrocna and Nekopirovat, and together they
      ' decide in KlonujDoRoku whether a saved document is cloned forward.
      SetPropertyValue(Of String)("ZdrojRok", _zdrojRok, value)
    End Set
  End Property

  Private _preneseny As Boolean
  <Neklonovatrocna>
  <System.ComponentModel.DXDisplayName(GetType(tDokladCPCD), "EcoSunDataRes", "Preneseny", "Prenesený")>
  <Nekopirovat>
  Public Property Preneseny As Boolean
    Get
      Return _preneseny
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("Preneseny", _preneseny, value)
    End Set
  End Property

  Public Overrides Sub VyrobUdalost(ByVal lUdalostiDokladu As eUdalostZaznamu, ByVal lTypUdalostiDokladu As eUdalostZaznamuTyp, ByVal pEmaily As String)
    ' Both overloads keep the base event handling and then pass the same arguments to
    ' ZapisUdalostDokladu.
    MyBase.VyrobUdalost(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily)
    ZapisUdalostDokladu(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily)
  End Sub

  Public Overrides Sub VyrobUdalost(ByVal lUdalostiDokladu As eUdalostZaznamu, ByVal lTypUdalostiDokladu As eUdalostZaznamuTyp, ByVal pEmaily As String, ByVal pPoznamka As String)
    MyBase.VyrobUdalost(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily, pPoznamka)
    ZapisUdalostDokladu(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily, pPoznamka)
  End Sub


  Dim _SumarPreTlac As XPCollectionSun(Of tSumarPreTlac)
  Overrides ReadOnly Property SumarPreTlac() As XPCollectionSun(Of tSumarPreTlac)
    Get
      Dim pSum As tSumarPreTlac
      Dim DP As tOrganizacia
      Dim AppData As AplikaciaDataEcosun = Uow.AplikaciaData

      ' The collection is created once and emptied on later reads. Each read therefore returns the
      ' same instance, holding exactly one freshly built summary row.
      If _SumarPreTlac Is Nothing Then
        _SumarPreTlac = New XPCollectionSun(Of tSumarPreTlac)(Uow, False)
      Else
        _SumarPreTlac.RemoveAll()
      End If

      pSum = New tSumarPreTlac(Uow)

      DP = AppData.Nastavenia.VlastnaOrganizaciaFromUnit(Uow) 'nahradene tUzivatel.AktualnaVlastnaOrganizacia
      ' When VAT is computed from the bottom (Zdola), the printed total is the base without VAT;
      ' otherwise it is the total including VAT.
      If DphVypocet = eDphVypocet.Zdola Then
        pSum.Celkom = Zaklad
        pSum.CelkomText = "Celkom bez DPH"
      Else
        pSum.Celkom = Celkom
        pSum.CelkomText = "Celkom s DPH"
      End If
      pSum.KodMeny = AppData.Nastavenia.Global.DomacaMena.KodMeny
      pSum.CelkomSlovom = DecimalSlovom(pSum.Celkom)
      pSum.CelkomKUhradeSlovom = DecimalSlovom(pSum.CelkomKUhrade)

      Dim vys As tUzivatel

      ' The issuer is the current user when the global setting asks for it, else the creator. The
      ' surname is printed, falling back to the login name when the surname is empty.
      If AppData.Nastavenia.GlobalOasis.VystavilAktualnyUzivatel Then
        vys = AppData.AktualnyUzivatelFromUnit(Uow)
      Else
        vys = Vytvoril
      End If
      If vys IsNot Nothing Then
        If vys.Priezvisko.IsEmpty Then
          pSum.Vystavil = vys.LoginMeno
        Else
          pSum.Vystavil = vys.Priezvisko
        End If
        pSum.VystavilMail = vys.Mail
        pSum.VystavilTelefon = vys.Telefon
      End If


      ' Contact data start from the own organization, which must be present because DP is read
      ' without a check. A branch of HS with a billing address supplies its name and address, and
      ' overrides phone or mail only with non-empty values.
      pSum.VlastnyTelefon = DP.Telefon?.Cislo
      pSum.VlastnyMail = DP.Mail?.Cislo

      If HS?.Prevadzka?.FakturacnaAdresa IsNot Nothing Then
        pSum.VlastnaPrevadzkaNazov = HS.Prevadzka.Nazov
        pSum.VlastnaPrevadzkaAdresa = HS.Prevadzka.FakturacnaAdresa.CelaAdresabezStatu
        If HS.Prevadzka.Telefon?.Cislo.IsEmpty = False Then pSum.VlastnyTelefon = HS.Prevadzka.Telefon.Cislo
        If HS.Prevadzka.Mail?.Cislo.IsEmpty = False Then pSum.VlastnyMail = HS.Prevadzka.Mail.Cislo
      End If

      For Each pol As tPolCPCD In Polozky
        If pol.SkladKarta?.Katalog IsNot Nothing Then
          ' Sums issued quantity times catalog weight over items that have a catalog. E.g. 3 units
          ' of 2.5 and 2 of 1 give 9.5, and items without a catalog add nothing.
          pSum.HmotnostCelkom += pol.Vydaj_mj * pol.SkladKarta.Katalog.Hmotnost
        End If
      Next

      ' The document's own VAT ID wins, and an empty one falls back to the organization's.
      If Not VlastneICDPH.IsEmpty Then
        pSum.VlastneICDPH = VlastneICDPH
      Else
        pSum.VlastneICDPH = DP.ICDPH
      End If

      _SumarPreTlac.Add(pSum)

      Return _SumarPreTlac
    End Get
  End Property

  Overrides Function Kopia() As XPObjectObneDor
    Dim p As tDokladCPCD
    ' The base copy is cast back to this type and attributed to the current user. Its signed
    ' attachments are then deleted, so the copy keeps only unsigned ones.
    p = MyBase.Kopia
    p.Vytvoril = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
    'ODSTRANIME PRILOHY KTORE VYZADU PODPIS
    Dim ToRemove = p.Prilohy.Cast(Of tPrilohaRocna).Where(Function(p1) p1.Podpisana).ToList
    Uow.Delete(ToRemove)

    Return p
  End Function


End Class

''' <summary>
''' Stored in the parent's table via MapInheritance ParentTable. It adds its agenda, its movement
''' type, two event flags and a link to a tDokladOVPFD.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSunX)>
<MapInheritance(MapInheritanceType.ParentTable)>
<NazovTabulky("Cenový dopyt", "Cenové dopyty")>
Public Class tDokladCD
  Inherits tDokladCPCD

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Public Overrides ReadOnly Property Agenda As eWfsAgenda
    Get
      Return eWfsAgenda.CenovéDopyty
    End Get
  End Property
  <NonPersistent>
  Public Shared Shadows EditForm As Type

  'implementovana funkcnost pre sledovanie
  <System.ComponentModel.DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "MailCD", "Mail CD")>
  <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=1 and Typ=109].Count()>0,True,False)")>
  Public ReadOnly Property MailCD As Boolean
    Get
      ' True when at least one tUdalostZaznam points at this document through DokladOid with the
      ' Udalost and Typ codes given in the alias. TlacCD below differs only in its Udalost code.
      Return DirectCast(EvaluateAlias("MailCD"), Boolean)
    End Get
  End Property

  <System.ComponentModel.DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TlacCD", "Tlač CD")>
  <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=2 and Typ=109].Count()>0,True,False)")>
  Public ReadOnly Property TlacCD As Boolean
    Get
      Return DirectCast(EvaluateAlias("TlacCD"), Boolean)
    End Get
  End Property

  Private _SuvisiacaOVPF As tDokladOVPFD
  <ClearReference>
  <Nekopirovat>
  Public Property SuvisiacaOVPF As tDokladOVPFD
    Get
      Return _SuvisiacaOVPF
    End Get
    Set(value As tDokladOVPFD)
      SetPropertyValue(Of tDokladOVPFD)("SuvisiacaOVPF", _SuvisiacaOVPF, value)
    End Set
  End Property

  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
    If AplikacnaLogikaVypnuta Then Return
    ' Sets movement type CD on newly created objects unless application logic is off. XPO calls
    ' AfterConstruction only for new objects, so loaded rows keep their stored value.
    Me.Tpoh = eTpoh.CD
  End Sub

End Class

<Aplikacia(eAplikaciaTyp.EcoSunX)>
<MapInheritance(MapInheritanceType.ParentTable)>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.Podpisanie)>
<NazovTabulky("Preddavková FA vystavená", "Preddavkové FA vystavené")>
Public Class tDokladPDFV
  Inherits tDokladPDF

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _DokladPFV As tDokladODPFV
  Public ReadOnly Property DokladPFV As tDokladODPFV
    Get
      ' Returns Zdroj as it stands, Nothing included.
      If Zdroj IsNot Nothing Then
        Return Zdroj
      End If
      Return Nothing
    End Get
  End Property
  Private _predfaktury As XPCollectionSun(Of tDokladODPFV)
  Public ReadOnly Property Predfaktury As XPCollectionSun(Of tDokladODPFV)
    Get
      ' Built once, and only after ZdrojovaUhrada is set, with DokladPFV as its single item. Until
      ' then it stays Nothing, and later changes of Zdroj are not reflected.
      If _predfaktury Is Nothing AndAlso ZdrojovaUhrada IsNot Nothing Then
        _predfaktury = New XPCollectionSun(Of tDokladODPFV)(Uow, False)
        _predfaktury.Add(DokladPFV)
      End If
      Return _predfaktury
    End Get
  End Property


  Overrides ReadOnly Property PolozkyBase As XPCollectionSun
    Get
      ' Base logic works with PolozkyPDF as this document's items.
      Return PolozkyPDF
    End Get
  End Property
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
    If AplikacnaLogikaVypnuta Then Return
    Me.Tpoh = eTpoh.PDFV
  End Sub

  Public Overrides Function TypNorritec() As eTypNorritec
    Return eTypNorritec.Žiadne
  End Function

  <VisibleForReport>
  Public ReadOnly Property CisloPovodnejFAPreTlac As String
    Get
      ' Joins each non-empty CisloPovodnejFA with a comma and space, then trims the trailing
      ' separator. E.g. 101, an empty value and 205 give "101, 205", and no values give an empty
      ' string.
      Dim ret As String = String.Empty
      For Each pol As tPolPDF In Me.PolozkyPDF
        If pol.CisloPovodnejFA.IsNotEmpty Then
          ret &= $"{pol.CisloPovodnejFA}, "
        End If
      Next
      Return ret.Trim(","c, " "c)
    End Get
  End Property

  Public Overrides ReadOnly Property DajCisloKV As String
    Get
      ' CisloKV takes priority, then a non-zero CisloFa, then the base value. E.g. CisloFa 42 with
      ' an empty CisloKV yields "42".
      Dim t As String = MyBase.DajCisloKV
      If CisloFa <> 0 Then t = CisloFa.ToString
      If Not CisloKV.IsEmpty Then
        t = CisloKV
      End If

      Return t
    End Get
  End Property
  Public Overrides Sub NaplnSaldoPodlaTypuDokladu()
    'NEROBI NIC, NASTAVUJE SA TO PRI REVERZACII
  End Sub
End Class

' Models an organization as a DevExpress XPO persistent object. It holds stored fields, associated
' child collections, and read-only figures that PersistentAlias criteria compute from saldo,
' document and contact records. Yearly document collections read from the current unit of work, or
' from a unit of work opened for a year when the matching non-persistent Rok* string is set. On
' save, OnSaving fills z_r1, rebuilds the activity text and the rating average, then updates
' credit, the API sync state, generated IDs, discounts and responsible users, each step only under
' its application flag, before the base save runs. OnSaved and OnDeleted then call the export
' helpers, while ObratovuZlavu and VyratajObratZakaznika sum turnover across yearly units of work
' to choose a discount band.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.DevexpressUtil
Imports ObneDor.Fw.Win

<Aplikacia(eAplikaciaTyp.pLCS)>
<NazovTabulky("Organizácia", "Organizácie")>
<AspEditPage("DetailOrganizacia")>
<ObrazokTabulky("BO_Organization")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.Polozka)>
<KeyPropertyForImport("ICO", "IdOrganizacie")>
Public Class tOrganizacia
    Inherits tOrganizaciaBase
    Implements iOpravnenia, iSchvalovanie

    ''' <summary>
    ''' Written from their callers (Peppol.PeppolExportImport, DataSpolfunEcoSun.2 build criteria with them): the names
    ''' of the key, name and organisation-ID columns.
    ''' </summary>
    Public Const C_Oid As String = "Oid"
    Public Const FLD_Nazov As String = "Nazov"
    Public Const FLD_IdOrganizacie As String = "IdOrganizacie"


    Protected Const STR_Trzby = "Tržby a saldo"
    Protected Const STR_Zavazky = "Zavazky"
    Public Const STR_GENDOXX As String = "GENDOXX"

    ''' <summary>
    ''' EditForm and GridForm are Shared, so one assignment applies to every instance of the type.
    ''' NonPersistent keeps XPO from treating them as mapped members.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun, because DirectCast throws InvalidCastException for
    ''' any other Session subtype. The validator is built from that session's AplikaciaData and
    ''' registered through ValidatorGlobal.PridajValidator. The instance that call returns is the
    ''' one handed to the base InitValidator, so validation goes through the globally registered
    ''' object.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(DirectCast(session, UnitOfWorkEcoSun))
        Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tOrganizaciaValidator(DirectCast(session, UnitOfWorkEcoSun).AplikaciaData))
        MyBase.InitValidator(v)
    End Sub

    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "SkNace", "SK NACE")>
    <GroupField("Kategorizácia")>
    Public Property SkNace As tSkNace

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "TrzbyStat", "Tržby (Finstat)")>
    <GroupField("Kategorizácia")>
    Public Property TrzbyStat As Decimal

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "ZiskStat", "Zisk (Finstat)")>
    <GroupField("Kategorizácia")>
    Public Property ZiskStat As Decimal

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "DlhyNedoplatkyStat", "Dlhy a nedoplatky (Finstat)")>
    <GroupField("Kategorizácia")>
    Public Property DlhyNedoplatkyStat As Boolean

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "KonkurzStat", "Konkurz (Finstat)")>
    <GroupField("Kategorizácia")>
    Public Property KonkurzStat As Boolean

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PosielatFakturyElektronicky", "Posielať faktúry elektronicky")>
    Public Property PosielatFakturyElektronicky As Boolean

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "CisloMandatu", "Číslo mandátu")>
    Public Property CisloMandatu As String

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "DatumMandatu", "Dátum mandátu")>
    Public Property DatumMandatu As Date

    '---------------------------typ dokladu na vydane
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "TypDokladuVE", "OID_TypDokladuVE")>
    <HromadnaZmenaPovolena("Kod", True, "TypPohybu.Kod>=200 and TypPohybu.Kod<250", GetType(tDokladTyp), False, "Oid")>
    Public Property TypDokladuVE As Guid

    ''' <summary>
    ''' Resolves the stored TypDokladuVE Guid to its tDokladTyp on every read by calling
    ''' GetObjectByKey in the current unit of work. An empty Guid short-circuits to Nothing before
    ''' any lookup. The _TypDokladuVEObjekt field is overwritten on each read and is never consulted
    ''' before a lookup.
    ''' </summary>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "TypDokladuVEObjekt", "Typ dokladu VE")>
    Public ReadOnly Property TypDokladuVEObjekt As tDokladTyp
        Get
            If TypDokladuVE.IsEmpty Then Return Nothing
            _TypDokladuVEObjekt = Uow.GetObjectByKey(Of tDokladTyp)(TypDokladuVE)
            Return _TypDokladuVEObjekt
        End Get
    End Property
    Dim _TypDokladuVEObjekt As tDokladTyp = Nothing

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "DokladyLenNaPrednastavenyTyp", "Doklady len na prednastavený typ")>
    Public Property DokladyLenNaPrednastavenyTyp As Boolean
    '------------------------------------------------------

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "TypDokladuPE", "OID_TypDokladuPE")>
    <HromadnaZmenaPovolena("Kod", True, "TypPohybu.Kod>=100 and TypPohybu.Kod<150", GetType(tDokladTyp), False, "Oid")>
    Public Property TypDokladuPE As Guid

    '----------------------------------------------
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "TypDokladuOD", "OID_TypDokladuOD")>
    <HromadnaZmenaPovolena("Kod", True, "TypPohybu.Kod>=400 and TypPohybu.Kod<450", GetType(tDokladTyp), False, "Oid")>
    Public Property TypDokladuOD As Guid

    ''' <summary>
    ''' Bulk change offers only document types whose TypPohybu.Kod lies in 450..499, shown by Kod
    ''' and stored as the Oid Guid. The VE, PE and OD fields above use the ranges 200..249, 100..149
    ''' and 400..449 in the same way.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "TypDokladuOV", "OID_TypDokladuOV")>
    <HromadnaZmenaPovolena("Kod", True, "TypPohybu.Kod>=450 and TypPohybu.Kod<500", GetType(tDokladTyp), False, "Oid")>
    Public Property TypDokladuOV As Guid

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "UcetNaDoklady", "OID_UcetNaDoklady")>
    Public Property UcetNaDoklady As Guid

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "MenaNaDoklady", "OID_MenaNaDoklady")>
    Public Property MenaNaDoklady As Guid

    ''' <summary>
    ''' Aggregated means XPO treats the linked tEvidovanySW records as owned parts, so they follow
    ''' this organization's lifetime. The association name must match the one declared on the other
    ''' side of the relation.
    ''' </summary>
    <Aggregated()>
    <Association("Kontakt-ESW", GetType(tEvidovanySW))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Programy", "Programy")>
    Public ReadOnly Property Programy As XPCollectionSun
        Get
            Return GetCollection("Programy")
        End Get
    End Property

    ''' <summary>
    ''' Unlike the association collections, this one is built anew on every read from an
    ''' "Organizacia=?" criterion with Me as the parameter. Each access therefore gives a fresh
    ''' query object, and nothing is cached on the organization.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "VFPaktivacie", "VFP aktivácie")>
    Public ReadOnly Property VfpAktivacie As XPCollectionSun(Of tAktivaciaVFP)
        Get
            Return New XPCollectionSun(Of tAktivaciaVFP)(Uow, CriteriaOperator.Parse("Organizacia=?", Me))
        End Get
    End Property

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Licencie", "Licencie")>
    Public ReadOnly Property Licencie As XPCollectionSun(Of tEswOrganizaciaLicencia)
        Get
            Return New XPCollectionSun(Of tEswOrganizaciaLicencia)(Uow, CriteriaOperator.Parse("Organizacia=?", Me))
        End Get
    End Property

    ''' <summary>
    ''' Returns every monthly sales row of this organization, sorted by Rok and then Mesiac, both
    ''' ascending, so a grid shows them chronologically. A new collection and a new sort are created
    ''' on every read.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "VFPaktivacie", "VFP aktivácie")>
    Public ReadOnly Property OdbytPoMesiacoch As XPCollectionSun(Of tOrganizaciaOdbytMesiac)
        Get
            Dim model As New XPCollectionSun(Of tOrganizaciaOdbytMesiac)(Uow, CriteriaOperator.Parse("Organizacia=?", Me))
            Dim sc As New SortingCollection
            sc.Add(New DevExpress.Xpo.SortProperty("Rok", DevExpress.Xpo.DB.SortingDirection.Ascending))
            sc.Add(New DevExpress.Xpo.SortProperty("Mesiac", DevExpress.Xpo.DB.SortingDirection.Ascending))
            model.Sorting = sc
            Return model
        End Get
    End Property
    ''' <summary>
    ''' Same as OdbytPoMesiacoch but restricted to rows with Typ = 3. Only those rows form the
    ''' summary series.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "OdbytPoMesiacochSumarne", "Odbyt po mesiacoch sumárne")>
    Public ReadOnly Property OdbytPoMesiacochSumarne As XPCollectionSun(Of tOrganizaciaOdbytMesiac)
        Get
            Dim model As New XPCollectionSun(Of tOrganizaciaOdbytMesiac)(Uow, CriteriaOperator.Parse("Organizacia=? and Typ=?", Me, 3))
            Dim sc As New SortingCollection
            sc.Add(New DevExpress.Xpo.SortProperty("Rok", DevExpress.Xpo.DB.SortingDirection.Ascending))
            sc.Add(New DevExpress.Xpo.SortProperty("Mesiac", DevExpress.Xpo.DB.SortingDirection.Ascending))
            model.Sorting = sc
            Return model
        End Get
    End Property
    '<ObalOrganizacie>
    Private _schvalenie As eWfsStavZaznamu
    ''' <summary>
    ''' Backed by _schvalenie and written through SetPropertyValue, so XPO records the change and
    ''' raises change notification for the approval workflow interface.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Schvalenie", "Schválenie")>
    Public Property StavSchvalenia As eWfsStavZaznamu Implements iSchvalovanie.StavSchvalenia
        Get
            Return _schvalenie
        End Get
        Set(value As eWfsStavZaznamu)
            SetPropertyValue(Of eWfsStavZaznamu)(NameOf(StavSchvalenia), _schvalenie, value)
        End Set
    End Property
    '</ObalOrganizacie>
    Public ReadOnly Property JeVlastnaOrganizacia As Boolean
        Get
            ' Compares this record's Oid with the Oid of the session's own organization through a
            ' one-case Select. The result is True only on a match; every other value leaves the
            ' default False.
            Dim vysledok As Boolean = False
            Select Case Oid
                Case DirectCast(Session, UnitOfWorkEcoSun).VlastnaOrganizacia?.Oid
                    vysledok = True
            End Select
            Return vysledok
        End Get
    End Property
    ''' <summary>
    ''' Only a flag that permits received invoices with a repeated variable symbol. The check that
    ''' reads it is elsewhere.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PovolitDuplicitnyVS", "Povoliť duplicitný VS")>
    <System.ComponentModel.Description("Pre túto organizáciu bude umožnené nahrať " & vbCrLf & "došlé faktúry s rovnakým variabilným symbolom")>
    Public Property PovolitDuplicitnyVS As Boolean

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Paragraf68d", "DPH § 68d")>
    <System.ComponentModel.Description("Režim uplatňovania DPH až po prijatej platbe podľa §68d")>
    Public Property Paragraf68d As Boolean

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "NeposielatUpomienky", "Neposielať upomienky")>
    Public Property NeposielatUpomienky As Boolean

    ''' <summary>
    ''' Paragraf68d counts only when the global settings mark the company as a VAT payer. Otherwise
    ''' this returns False whatever the stored flag says.
    ''' </summary>
    Public ReadOnly Property PlatnyParagraf68d As Boolean
        Get
            If Not DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PlatcaDPH Then Return False
            Return Paragraf68d
        End Get
    End Property

    ''' <summary>
    ''' The public name and the private backing field differ by one letter (NekotrolovatDuplicituICO
    ''' versus NekontrolovatDuplicituICO). The setter passes the property name to SetPropertyValue,
    ''' so change tracking reports it under the public name.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "NekotrolovatDuplicituICO", "Povoliť duplicitný ICO")>
    <System.ComponentModel.Description("Pre túto organizáciu sa nebude kontrolovať IČO na duplicitu")>
    Public Property NekotrolovatDuplicituICO As Boolean
        Get
            Return NekontrolovatDuplicituICO
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(NekotrolovatDuplicituICO), NekontrolovatDuplicituICO, value)
        End Set
    End Property
    Private NekontrolovatDuplicituICO As Boolean

    ''' <summary>
    ''' A flag enum. OnSaving and OnDeleting move it between Ziadny, DataVytvorene, DataZmenene and
    ''' DataVymazane, and they clear the ZmenenePriSynchronizacii bit separately.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "StavOdoslatDoAPI", "Stav odoslať do API")>
    Public Property StavOdoslatDoAPI As eStavOdoslatDoAPI

    'AP START Riadenia kvality (17.04.2023)
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "RatingPriemer", "Priemer.rating")>
    Public Property RatingPriemer As Decimal
    ''' <summary>
    ''' Rating1 to Rating5 are the inputs. OnSaving overwrites RatingPriemer from them on every save
    ''' through VypocitajRatingPriemer, so any value written to RatingPriemer directly is replaced.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Rating1", "Kvalita prác")>
    Public Property Rating1 As Decimal 'Kvalita prác
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Rating2", "Dodržanie termínov")>
    Public Property Rating2 As Decimal 'Dodrzanie terminov
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Rating3", "Riešenie reklamácií")>
    Public Property Rating3 As Decimal 'Riesenie reklamacii
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Rating4", "Komunikácia")>
    Public Property Rating4 As Decimal 'Komunikacia
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Rating5", "Cena")>
    Public Property Rating5 As Decimal 'Cena
    'AK END

    'AS START Pridane hodnoty na vynimku
    <PersistentAlias("Iif(WfsOsoby[Post.Nazov='Technik'].Count()>0,WfsOsoby[Post.Nazov='Technik'].Single(),[<tWfsOsobaOrganizacia>][Post.Nazov='Technik'].Single())")>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "TechnikBytovehoDomu", "Technik bytového domu")>
    Public ReadOnly Property TechnikBytovehoDomu As tWfsOsobaOrganizacia
        Get
            ' The alias prefers the organization's own WfsOsoby entry whose post is named
            ' 'Technik'. Only when there is none does it look through all tWfsOsobaOrganizacia
            ' records with that post. EkonomBytovehoDomu below does the same for the post
            ' 'Ekonóm'.
            Return EvaluateAlias("TechnikBytovehoDomu")
        End Get
    End Property
    <PersistentAlias("Iif(WfsOsoby[Post.Nazov='Ekonóm'].Count()>0,WfsOsoby[Post.Nazov='Ekonóm'].Single(),[<tWfsOsobaOrganizacia>][Post.Nazov='Ekonóm'].Single())")>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "EkonomBytovehoDomu", "Ekonóm bytového domu")>
    Public ReadOnly Property EkonomBytovehoDomu As tWfsOsobaOrganizacia
        Get
            Return EvaluateAlias("EkonomBytovehoDomu")
        End Get
    End Property
    'AS KONIEC
    'RAPID start
    <DevExpress.Xpo.Association("Organizacia-Pripady", GetType(tPripad))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Pripady", "Pripady")>
    Public ReadOnly Property Pripady As XPCollectionSun
        Get
            ' GetCollection returns the association collection named in the attribute. The string
            ' must match the property name for XPO to resolve it.
            Return GetCollection("Pripady")
        End Get
    End Property
    <DevExpress.Xpo.Association("Organizacia-Ulohy", GetType(tUloha))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Ulohy", "Ulohy")>
    Public ReadOnly Property Ulohy As XPCollectionSun
        Get
            Return GetCollection("Ulohy")
        End Get
    End Property

    <DevExpress.Xpo.Association("Organizacia-Prace", GetType(tPraca))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Prace", "Prace")>
    Public ReadOnly Property Prace As XPCollectionSun(Of tPraca)
        Get
            Return GetCollection(Of tPraca)("Prace")
        End Get
    End Property
    'RAPID end
    <Association("Organizacia-Posta", GetType(tPosta))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Posty", "Posty")>
    Public ReadOnly Property Posta As XPCollectionSun
        Get
            Return GetCollection("Posta")
        End Get
    End Property
    'VTZ
    <Aggregated()>
    <Association("Organizacia-Zariadenia", GetType(tZariadenie))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Zariadenia", "Zariadenia")>
    Public ReadOnly Property Zariadenia As XPCollectionSun
        Get
            Return GetCollection("Zariadenia")
        End Get
    End Property
    <Aggregated()>
    <Association("Organizacia-SkupinyZariadeni", GetType(tSkupinaZariadeni))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "SkupinyZariadeni", "Skupiny zariadení")>
    Public ReadOnly Property SkupinyZariadeni As XPCollectionSun
        Get
            Return GetCollection("SkupinyZariadeni")
        End Get
    End Property
    <Aggregated()>
    <Association("Organizacia-Prehliadky", GetType(tPrehliadka))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Prehliadky", "Prehliadky")>
    Public ReadOnly Property Prehliadky As XPCollectionSun
        Get
            Return GetCollection("Prehliadky")
        End Get
    End Property

    <Aggregated()>
    <Association("Organizacia-Umiestnenia", GetType(tUmiestnenie))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Umiestnenia", "Umiestnenia")>
    Public ReadOnly Property Umiestnenia As XPCollectionSun
        Get
            Return GetCollection("Umiestnenia")
        End Get
    End Property
    <Aggregated()>
    <Association("Organizacia-Poruchy", GetType(tPorucha))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Poruchy", "Poruchy")>
    Public ReadOnly Property Poruchy As XPCollectionSun
        Get
            Return GetCollection("Poruchy")
        End Get
    End Property
    <Aggregated()>
    <Association("Organizacia-Opravnenia", GetType(tOpravneniaOrganizacie))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Opravnenia", "Oprávnenia")>
    Public ReadOnly Property Opravnenia As XPCollectionSun
        Get
            Return GetCollection("Opravnenia")
        End Get
    End Property
    'vtz
    '-----------------------
    'ZlavyNaTovar

    <DevExpress.Xpo.Association("Org-TOZlava", GetType(tTovarOdberatelZlava))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "ZlavyNaTovaroveSkupiny", "Zľavy na tovarové skupiny")>
    Public ReadOnly Property ZlavyNaTovaroveSkupiny As XPCollectionSun(Of tTovarOdberatelZlava)
        Get
            Return GetCollection(Of tTovarOdberatelZlava)("ZlavyNaTovaroveSkupiny")
        End Get
    End Property
    '-------------------------------------
    <DevExpress.Xpo.Aggregated()>
    <DevExpress.Xpo.Association("Organizacia-WfsOsoba", GetType(tWfsOsobaOrganizacia))>
    Public ReadOnly Property WfsOsoby As XPCollectionSun
        Get
            Return GetCollection("WfsOsoby")
        End Get
    End Property
    ''' <summary>
    ''' Eight characters, indexed. OnSaving generates a value when AktualizujDodod is set and the
    ''' field is empty, and it checks that no other organization already holds it.
    ''' </summary>
    <DevExpress.Xpo.Size(8)>
    <ShowInGrid(True)>
    <DevExpress.Xpo.Indexed()>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "z_r1", "Z_r1 (OASIS)")>
    <GroupField("OASIS")> 'zatialna kluc pre porovnanie s dodod datavymenou
    Public Property z_r1 As String

    <DevExpress.Xpo.Size(30)>
    <ShowInGrid(True)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "EswID", "ESW ID")>
    <GroupField("Systémové polia")>
    Public Property EswID As String

    ''' <summary>
    ''' Starts as an empty string rather than Nothing. Under Pelvino, OnSaving fills it for new
    ''' records when it is empty or numeric. IdOrganizacieSort pads it for ordering.
    ''' </summary>
    <DevExpress.Xpo.Size(250)>
    <ShowInGrid(False)>
    <DevExpress.Xpo.Indexed()>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "IdOrganizacie", "ID Organizácie")>
    Public Property IdOrganizacie As String = String.Empty

    ''' <summary>
    ''' Pads IDs shorter than ten characters with leading zeros so that text sorting matches numeric
    ''' order. For example, "457" becomes "0000000457" and sorts before "1203" padded to
    ''' "0000001203". IDs of ten or more characters are used as they are.
    ''' </summary>
    <ShowInGrid(True)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "IdOrganizacieSort", "ID Sort")>
    <DevExpress.Xpo.PersistentAlias("Iif(Len(IdOrganizacie)<10, PadLeft(IdOrganizacie, 10, '0'), IdOrganizacie)")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property IdOrganizacieSort As String
        Get
            Return EvaluateAlias("IdOrganizacieSort")
        End Get
    End Property

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "StavSaldo", "Stav Saldo")>
    <GroupField("Tržby a saldo")>
    Public Property StavSaldo As tStavSaldo


    <ShowInGrid(False)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "SkontoPercento", "Skonto %")>
    Public Property SkontoPercento As Decimal

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "SkontoDni", "Skonto – počet dní")>
    Public Property SkontoDni As Integer

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "SkontoDatum", "Skonto – podľa dátumu")>
    Public Property SkontoDatum As eSkontoDatum

    ''' <summary>
    ''' True when any saldo row of this organization falls in the current year minus two or later,
    ''' judged by the year of Datum alone. MaSaldo2Minus is its complement over the older years, so
    ''' a record can have both.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "MaSaldo2Plus", "Má saldo 2 roky dozadu")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and GetYear(Datum)>=GetYear(Today())-2].Exists")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property MaSaldo2Plus As Boolean
        Get
            Return EvaluateAlias("MaSaldo2Plus")
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "MaSaldo2Minus", "Má saldo staršie ako 2 roky")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and GetYear(Datum)<GetYear(Today())-2].Exists")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property MaSaldo2Minus As Boolean
        Get
            Return EvaluateAlias("MaSaldo2Minus")
        End Get
    End Property
    ''' <summary>
    ''' Sums Rozdiel over saldo rows with Agenda 1 that are past due. ZavazkyPoS below does the same
    ''' with Agenda -1.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "PohladavkyPoSplatnosti", "Pohľadávky po spl.")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and Agenda=1 and PoSplatnosti=true].Sum(Rozdiel)")>
    <GroupField("Tržby a saldo")>
    Public ReadOnly Property PohladavkyPoS As Decimal
        Get
            Return EvaluateAlias("PohladavkyPoS")
        End Get
    End Property

    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "ZavazkyPoS", "Záväzky po spl.")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and Agenda = -1 and PoSplatnosti = true].Sum(Rozdiel)")>
    <GroupField("Tržby a saldo")>
    Public ReadOnly Property ZavazkyPoS As Decimal
        Get
            Return EvaluateAlias("ZavazkyPoS")
        End Get
    End Property

    ''' <summary>
    ''' Sums Predpis minus Dph over this year's saldo rows with Typ 1, so the figure excludes VAT.
    ''' TrzbyMinulorocne uses the previous year. TrzbyPredMinulorocne filters on Agenda 1 instead of
    ''' Typ and takes the year two back.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "TrzbyRocne", "Tržby ročné")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and Typ=1 and IsThisYear(Datum)].Sum(Predpis-Dph)")>
    <GroupField("Tržby a saldo")>
    Public ReadOnly Property TrzbyRocne As Decimal
        Get
            Return EvaluateAlias("TrzbyRocne")
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "TrzbyMinulorocne", "Tržby minuloročné")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and Typ=1 and IsLastYear(Datum)].Sum(Predpis-Dph)")>
    <GroupField("Tržby a saldo")>
    Public ReadOnly Property TrzbyMinulorocne As Decimal
        Get
            Return EvaluateAlias("TrzbyMinulorocne")
        End Get
    End Property

    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "TrzbyPredminulorocne", "Tržby predminuloročné")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and Agenda=1 and GetYear(Datum)=GetYear(Today())-2].Sum(Predpis-Dph)")>
    <GroupField("Tržby a saldo")>
    Public ReadOnly Property TrzbyPredMinulorocne As Decimal
        Get
            Return EvaluateAlias("TrzbyPredMinulorocne")
        End Get
    End Property


    ''' <summary>
    ''' The liability counterparts of the sales figures, with Typ -1 (or Agenda -1 for the year two
    ''' back), also summing Predpis minus Dph.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "ZavazkyRocne", "Zaväzky ročné")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and Typ=-1 and IsThisYear(Datum)].Sum(Predpis-Dph)")>
    <GroupField("Zavazky")>
    Public ReadOnly Property ZavazkyRocne As Decimal
        Get
            Return EvaluateAlias("ZavazkyRocne")
        End Get
    End Property

    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "ZavazkyMinulorocne", "Zaväzky minuloročné")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and Typ=-1 and IsLastYear(Datum)].Sum(Predpis-Dph)")>
    <GroupField("Zavazky")>
    Public ReadOnly Property ZavazkyMinulorocne As Decimal
        Get
            Return EvaluateAlias("ZavazkyMinulorocne")
        End Get
    End Property

    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "ZavazkyPredminulorocne", "Zaväzky predminuloročné")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and Agenda=-1 and GetYear(Datum)=GetYear(Today())-2].Sum(Predpis-Dph)")>
    <GroupField("Zavazky")>
    Public ReadOnly Property ZavazkyPredMinulorocne As Decimal
        Get
            Return EvaluateAlias("ZavazkyPredMinulorocne")
        End Get
    End Property

    ''' <summary>
    ''' The window is three calendar months back from today, via AddMonths, not a count of 90 days.
    ''' TrzbyMinRok90Dni takes the window from 15 to 12 months back, so the two periods cover the
    ''' same months one year apart.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Trzby90Dni", "Tržby posledných 90 dní")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and Typ=1 and Datum>=AddMonths(Today(),-3)].Sum(Predpis-Dph)")>
    <GroupField("Tržby a saldo")>
    Public ReadOnly Property Trzby90Dni As Decimal
        Get
            Return EvaluateAlias("Trzby90Dni")
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "TrzbyMinRok90Dni", "Tržby min. rok 90 dní")>
    <DevExpress.Xpo.PersistentAlias("[<tSaldo>][^.Oid = Organizacia and Typ=1 and Datum>=AddMonths(Today(),-15) and Datum<=AddMonths(Today(),-12)].Sum(Predpis-Dph)")>
    <GroupField("Tržby a saldo")>
    Public ReadOnly Property TrzbyMinRok90Dni As Decimal
        Get
            Return EvaluateAlias("TrzbyMinRok90Dni")
        End Get
    End Property
    ''' <summary>
    ''' The Iif is read as chained condition/value pairs. When recent sales are 0 the result is 0;
    ''' otherwise, when last year's window is 0 the result is 0, which avoids dividing by zero;
    ''' otherwise the ratio times 100 is rounded to two decimals. For example, 150 against 120 gives
    ''' 125.00.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "TrzbyPerc90Dni", "Tržby v % za 90 dní")>
    <DevExpress.Xpo.PersistentAlias("Iif(Trzby90Dni=0,0,TrzbyMinRok90Dni=0,0,Round((Trzby90Dni/TrzbyMinRok90Dni)*100,2))")>
    <GroupField("Tržby a saldo")>
    Public ReadOnly Property TrzbyPerc90Dni As Decimal
        Get
            Return EvaluateAlias("TrzbyPerc90Dni")
        End Get
    End Property

    ''' <summary>
    ''' True when this organization has at least one tEvidovanySW record that is not flagged
    ''' Vyradeny.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("[<tEvidovanySW>][^.Oid = Organizacia and Vyradeny=false].Exists")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property EswZakaznik As Boolean 'iba ak sa pouzije pola ESW
        Get
            Return EvaluateAlias("EswZakaznik")
        End Get
    End Property

    <ShowInGrid(True)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "RodneCislo", "Rodné číslo")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property RodneCislo As String
        Get
            ' Unless Pravnik or Welnedor is set, an empty string is returned and the alias is
            ' never evaluated.
            If Not DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik AndAlso Not DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then Return String.Empty
            Return EvaluateAlias("RodneCislo")
        End Get
    End Property
    'ASHop(120325AS)
    <DevExpress.Xpo.Size(18)>
    <ShowInGrid(InGrid.No)>
    <DevExpress.Xpo.Indexed()>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "ICO", "IČO")>
    Public Property ICO As String

    <DevExpress.Xpo.Size(18)>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "DIC", "DIČ")>
    Public Property DIC As String

    ''' <summary>
    ''' Without a full billing address the header is the name followed by ", IČO:" and the ICO. With
    ''' an address, it is the name, the address and ", ICO:" with the ICO. The two branches spell
    ''' the label differently.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("IIf(IsNullOrEmpty(FakturacnaAdresa.CelaAdresa), Nazov+', IČO:'+ICO,Nazov+', '+FakturacnaAdresa.CelaAdresa+', ICO:'+ICO)")>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "OrganizaciaHlavicka", "Hlavička organizácie")>
    Public ReadOnly Property OrganizaciaHlavicka As String
        Get
            Return EvaluateAlias("OrganizaciaHlavicka")
        End Get
    End Property
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "ObchodnyRegister", "Obchodný register")>
    Public Property ObchodnyRegister As String

    ''' <summary>
    ''' The private field is stored in the column RegCis, and GetRegCis reads it back through a
    ''' PersistentAlias. The Fields class exposes the column name RegCis for criteria.
    ''' </summary>
    <Persistent("RegCis")>
    Private _RegCis As String

    <DevExpress.Xpo.PersistentAlias("_RegCis")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property GetRegCis As String
        Get
            Return DirectCast(EvaluateAlias("GetRegCis"), String)
        End Get
    End Property

    <GroupField("OASIS")>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "ObratovaZlavaId", "Obratová zľava")>
    <HromadnaZmenaPovolena("Nazov", True, Nothing, Nothing, False, "Oid")>
    Public Property ObratovaZlavaId As tZlavaObratova

    ''' <summary>
    ''' Set to a fixed 2 by DajZlavyMiverio for qualifying new organizations. Bulk change may edit
    ''' it for any record.
    ''' </summary>
    <GroupField("OASIS")>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "OdberatelskaZlava", "Odberateľská zľava")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property OdberatelskaZlava As Decimal

    <GroupField("OASIS")>
    Public Property AkaCena As eAkaCenaOP

    <DevExpress.Xpo.Size(18)>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "ICDPH", "IČ DPH")>
    Public Property ICDPH As String

    <DevExpress.Xpo.Size(13)>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "BriletorCislo", "BRILETOR číslo")>
    Public Property BriletorCislo As String
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "BriletorPovolenieOpravnenie", "BRILETOR Povolenie/oprávnenie")>
    Public Property BriletorForma As eBRILETOR
    ''' <summary>
    ''' Builds a new server query on every read. The criterion has one placeholder, so only the
    ''' first Oid argument is used. NavrhyZmluv and ZakaznickeKarty below work the same way.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Zmluvy", "Zmluvy")>
    Public ReadOnly Property Zmluvy As XPCollection(Of tZmluva)
        Get
            Dim model = New XPCollectionSun(Of tZmluva)(Session, CriteriaOperator.Parse("Organizacia.Oid = ?", Oid, Oid))
            Return model
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "NavrhyZmluv", "Návrhy zmlúv")>
    Public ReadOnly Property NavrhyZmluv As XPCollection(Of tZmluvaNavrh)
        Get
            Dim model = New XPCollectionSun(Of tZmluvaNavrh)(Session, CriteriaOperator.Parse("Organizacia.Oid = ?", Oid, Oid))
            Return model
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "NavrhyZmluv", "Návrhy zmlúv")>
    Public ReadOnly Property ZakaznickeKarty As XPCollection(Of tZakaznickaKarta)
        Get
            Dim model = New XPCollectionSun(Of tZakaznickaKarta)(Session, CriteriaOperator.Parse("Organizacia.Oid = ?", Oid, Oid))
            Return model
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "SuvisiaceSpisy", "Suvisiace organizacie")>
    Public ReadOnly Property SuvisiaceSpisy As XPCollection(Of tSuvisiacaOrganizacia)
        Get
            Dim model = New XPCollectionSun(Of tSuvisiacaOrganizacia)(Session, CriteriaOperator.Parse("Organizacia.Oid = ? or  ZastupOrganizacia = ?", Oid, Oid))
            model.NoSecurity = True
            Return model
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "UserVtzWebOpravnenie", "Použivateľ s prístupom cez web")>
    <GroupField("Oprávnenia")>
    Public Property UserVtzWebOpravnenie As tUzivatel
    Public ReadOnly Property Zakaznici As XPCollection(Of tOrganizaciaPartner)  'na zoznam kto je vo vztahu s danou organizaciou,
        Get
            Dim model = New XPCollectionSun(Of tOrganizaciaPartner)(Session, CriteriaOperator.Parse("Partner = ?", Oid))
            model.NoSecurity = True
            Return model
        End Get

    End Property
    Public ReadOnly Property Partneri As XPCollection(Of tOrganizaciaPartner)
        Get
            Dim model = New XPCollectionSun(Of tOrganizaciaPartner)(Session, CriteriaOperator.Parse("Organizacia = ?", Oid))
            model.NoSecurity = True
            Return model
        End Get

    End Property
    ''' <summary>
    ''' Holds the selected activity Oids as unlimited text. OnSaving turns it into the readable
    ''' Cinnosti text, so edit CinnostiOid rather than Cinnosti.
    ''' </summary>
    <DevExpress.Xpo.Size(SizeAttribute.Unlimited)>
    Public Property CinnostiOid As String


    <DevExpress.Xpo.Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Cinnosti", "Druh činnosti")>
    Public Property Cinnosti As String


    <ShowInGrid(True)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "ZakazanaAktivacia", "Zákaz aktivácie")>
    <GroupField("Systémové polia")>
    Public Property ZakazanaAktivacia As Boolean

    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "FormaUhrady", "Forma úhrady")>
    Public Property FormaUhrady As eFormaUhradyOrg

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "DobaSplatnosti", "Splatnosť FA")>
    <GroupField("OASIS")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property DobaSplatnosti As Integer


    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "DovolitFALenAkPFA", "Dovoliť vystaviť faktúru, len ak má uhradenú PFA")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property DovolitFALenAkPFA As Boolean


    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "ZakazanyPredajFA", "Zakázaný predaj na FA")>
    <GroupField("OASIS|Kredit")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property ZakazanyPredajFA As Boolean


    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "NevybavitObjPfa", "Nevybaviť OBJ/PFA, ak nie je uhradená PFA")>
    <GroupField("OASIS|Kredit")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property NevybavitObjPfa As Boolean

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "IndividualnyKredit", "Individuálny kredit")>
    <GroupField("OASIS|Kredit")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property IndividualnyKredit As Boolean

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "KreditObmedzenieFA", "Kredit obmedzenie FA")>
    <GroupField("OASIS|Kredit")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property KreditObmedzenieFA As eKreditObmedzenie


    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "KreditObmedzenieOBJ", "Kredit obmedzenie OBJ")>
    <GroupField("OASIS|Kredit")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property KreditObmedzenieOBJ As eKreditObmedzenie

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "KreditNevysporiadaneZalohy", "Nevysporiadané úhrady (úhrady PFV)")>
    <GroupField("OASIS|Kredit")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property KreditNevysporiadaneZalohy As eKreditObmedzenieNevysporiadaneZalohy

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Kredit", "Kredit")>
    <GroupField("OASIS|Kredit")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property Kredit As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "KreditUhradene", "Uhradená čiastka z kreditu")>
    <GroupField("OASIS|Kredit")>
    Public Property KreditUhradene As Decimal


    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PrekrocenyODni", "Prekročený o dni")>
    <GroupField("OASIS|Kredit")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property PrekrocenyODni As Integer


    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PrekrocenyKredit", "Prekročený kredit")>
    <GroupField("OASIS|Kredit")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property PrekrocenyKredit As Decimal


    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PripocitatNevybaveneObj", "Pripočítať sumu nevybavených objednávok")>
    <GroupField("OASIS|Kredit")>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    Public Property PripocitatNevybaveneObj As Boolean

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "AktualnyObratPreZlavu", "Aktuálny obrat pre zľavu")>
    Public Property AktualnyObratPreZlavu As Decimal

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "AktualnaObratovaZlava", "Aktuálna obratová zľava v %")>
    Public Property AktualnaObratovaZlava As Decimal

    <DevExpress.Xpo.Association("Organizacia-Osoba", GetType(tOsoba))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Osoby", "Osoby")>
    Public ReadOnly Property Osoby As XPCollectionSun
        Get
            Return GetCollection("Osoby")
        End Get
    End Property

    <DevExpress.Xpo.Association("Organizacia-ICDPH", GetType(tIcdph))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "DalsieICDPH", "DalsieICDPH")>
    Public ReadOnly Property DalsieICDPH As XPCollectionSun
        Get
            Return GetCollection("DalsieICDPH")
        End Get
    End Property

    ''' <summary>
    ''' Cache for ICDPHAll. It stays as first built until resetICDPHAll clears it, so changes to
    ''' ICDPH or DalsieICDPH are seen only after a reset.
    ''' </summary>
    Private _ICDPHAll As List(Of IcDPHforList)
    Public Sub resetICDPHAll()
        If _ICDPHAll IsNot Nothing Then
            _ICDPHAll.Clear()
            _ICDPHAll = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Built lazily: the main ICDPH comes first, when it is not empty, followed by every additional
    ''' tIcdph in association order. For example, main "A" plus two extras "B" and "C" gives A, B,
    ''' C.
    ''' </summary>
    Public ReadOnly Property ICDPHAll As List(Of IcDPHforList)
        Get
            If _ICDPHAll Is Nothing Then
                _ICDPHAll = New List(Of IcDPHforList)
                If Not String.IsNullOrEmpty(ICDPH) Then _ICDPHAll.Add(New IcDPHforList With {.IcDPH = ICDPH})
                For Each dalsie As tIcdph In DalsieICDPH
                    _ICDPHAll.Add(New IcDPHforList With {.IcDPH = dalsie.ICDPH})
                Next
            End If
            Return _ICDPHAll
        End Get
    End Property

    <DevExpress.Xpo.Association("Organizacia-Prevadzka", GetType(tPrevadzka))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Prevadzky", "Prevadzky")>
    Public ReadOnly Property Prevadzky As XPCollectionSun
        Get
            Return GetCollection("Prevadzky")
        End Get
    End Property

    ''' <summary>
    ''' Collects attachments linked to the organization directly or through one of its branches,
    ''' persons, cases or tasks. The five placeholders all take this Oid.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PrilohySuvisiace", "Prílohy súvisiace")>
    Public ReadOnly Property PrilohyAll As XPCollectionSun(Of tPriloha)
        Get
            Return New XPCollectionSun(Of tPriloha)(Session, CriteriaOperator.Parse("Organizacia.Oid = ? or Prevadzka.Organizacia.Oid=? or Osoba.Organizacia.Oid=? or Pripad.Organizacia.Oid=? or Uloha.Organizacia.Oid=?", Oid, Oid, Oid, Oid, Oid))
        End Get
    End Property

    Public ReadOnly Property Skolenia As XPCollectionSun(Of tSkolenia)
        Get
            Dim model = New XPCollectionSun(Of tSkolenia)(Session, CriteriaOperator.Parse("Organizacia.Oid = ?", Oid))
            Return model
        End Get
    End Property

    ''' <summary>
    ''' A server-mode source, so saldo rows are fetched on demand by the grid rather than loaded all
    ''' at once.
    ''' </summary>
    <ServerCollectionTyp(GetType(tSaldo))>
    Public ReadOnly Property Saldo As XPServerCollectionSourceSun
        Get
            Dim model = New XPServerCollectionSourceSun(Session, GetType(tSaldo), CriteriaOperator.Parse("Organizacia.Oid = ?", Oid), False)
            Return model
        End Get
    End Property

    ''' <summary>
    ''' Each Rok* string selects the year its collection reads from. When it is empty, the current
    ''' Uow is used; otherwise VytvorUOWPodlaRoka opens a unit of work for that year. Set the string
    ''' before reading the collection, because the source is built at read time.
    ''' </summary>
    <NonPersistent()>
    Public Property RokVE As String
    <ServerCollectionTyp(GetType(tDokladVE))>
    Public ReadOnly Property VE As XPServerCollectionSourceSun
        Get
            Dim rokUow As UnitOfWorkEcoSun = Uow
            If Not ExtensionsString.IsEmpty(RokVE) Then rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokVE, eAplikaciaTyp.pLCS, "1")
            Dim model = New XPServerCollectionSourceSun(rokUow, GetType(tDokladVE), CriteriaOperator.Parse("Organizacia.Oid = ?", Oid), False)
            Return model
        End Get
    End Property

    <NonPersistent()>
    Public Property RokPE As String
    ''' <summary>
    ''' Received documents of this organization, with the same year selection through RokPE.
    ''' </summary>
    <ServerCollectionTyp(GetType(tDokladPE))>
    Public ReadOnly Property PE As XPServerCollectionSourceSun
        Get
            Dim rokUow As UnitOfWorkEcoSun = Uow
            If Not ExtensionsString.IsEmpty(RokPE) Then rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokPE, eAplikaciaTyp.pLCS, "1")
            Dim model = New XPServerCollectionSourceSun(rokUow, GetType(tDokladPE), CriteriaOperator.Parse("Organizacia.Oid = ?", Oid), False)
            Return model
        End Get
    End Property

    <NonPersistent()>
    Public Property RokPol As String
    ''' <summary>
    ''' Returns line items whose issued (DokladVE) or received (DokladPE) document belongs to this
    ''' organization. The member names are built with NameOf, so renaming those properties keeps the
    ''' criterion valid.
    ''' </summary>
    <ServerCollectionTyp(GetType(tPolFS))>
    Public ReadOnly Property Pol As XPServerCollectionSourceSun
        Get
            Dim rokUow As UnitOfWorkEcoSun = Uow
            If Not ExtensionsString.IsEmpty(RokPol) Then rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokPol, eAplikaciaTyp.pLCS, "1")
            Dim model = New XPServerCollectionSourceSun(rokUow, GetType(tPolFS), CriteriaOperator.Parse($"{NameOf(tPolFS.DokladVE)}.{NameOf(tDokladVE.Organizacia)} = ? Or {NameOf(tPolFS.DokladPE)}.{NameOf(tDokladPE.Organizacia)} = ?", Oid, Oid), False)
            Return model
        End Get
    End Property

    <NonPersistent()>
    Public Property RokPolOPF As String
    ''' <summary>
    ''' Line items of ODPFV documents for this organization, in the year chosen by RokPolOPF.
    ''' </summary>
    <ServerCollectionTyp(GetType(tPolOPF))>
    Public ReadOnly Property PolOPF As XPServerCollectionSourceSun
        Get
            Dim rokUow As UnitOfWorkEcoSun = Uow
            If Not ExtensionsString.IsEmpty(RokPolOPF) Then rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokPolOPF, eAplikaciaTyp.pLCS, "1")
            Dim model = New XPServerCollectionSourceSun(rokUow, GetType(tPolOPF), CriteriaOperator.Parse($"{NameOf(tPolOPF.DokladODPFV)}.{NameOf(tDokladODPFV.Organizacia)} = ? ", Oid), False)
            Return model
        End Get
    End Property

    <NonPersistent()>
    Public Property RokODPFV As String
    <ServerCollectionTyp(GetType(tDokladODPFV))>
    Public ReadOnly Property ODPFV As XPServerCollectionSourceSun
        Get
            Dim rokUow As UnitOfWorkEcoSun = Uow
            If Not ExtensionsString.IsEmpty(RokODPFV) Then rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokODPFV, eAplikaciaTyp.pLCS, "1")
            Dim model = New XPServerCollectionSourceSun(rokUow, GetType(tDokladODPFV), CriteriaOperator.Parse("Organizacia.Oid = ?", Oid), False)
            Return model
        End Get
    End Property

    <NonPersistent()>
    Public Property RokOVPFD As String
    <ServerCollectionTyp(GetType(tDokladOVPFD))>
    Public ReadOnly Property OVPFD As XPServerCollectionSourceSun
        Get
            Dim rokUow As UnitOfWorkEcoSun = Uow
            If Not ExtensionsString.IsEmpty(RokOVPFD) Then rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokOVPFD, eAplikaciaTyp.pLCS, "1")
            Dim model = New XPServerCollectionSourceSun(rokUow, GetType(tDokladOVPFD), CriteriaOperator.Parse("Organizacia.Oid = ?", Oid), False)
            Return model
        End Get
    End Property

    <NonPersistent()>
    Public Property RokCP As String
    <ServerCollectionTyp(GetType(tDokladCP))>
    Public ReadOnly Property CP As XPServerCollectionSourceSun
        Get
            Dim rokUow As UnitOfWorkEcoSun = Uow
            If Not ExtensionsString.IsEmpty(RokCP) Then rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokCP, eAplikaciaTyp.pLCS, "1")
            Dim model = New XPServerCollectionSourceSun(rokUow, GetType(tDokladCP), CriteriaOperator.Parse("Organizacia.Oid = ?", Oid), False)
            Return model
        End Get
    End Property

    <NonPersistent()>
    Public Property RokKatalogCisla As String
    <ServerCollectionTyp(GetType(tOrganizaciaRelacia))>
    Public ReadOnly Property KatalogCisla As XPServerCollectionSourceSun
        Get
            Dim rokUow As UnitOfWorkEcoSun = Uow
            If Not ExtensionsString.IsEmpty(RokKatalogCisla) Then rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokKatalogCisla, eAplikaciaTyp.pLCS, "1")
            Dim model = New XPServerCollectionSourceSun(rokUow, GetType(tOrganizaciaRelacia), CriteriaOperator.Parse("Organizacia.Oid = ?", Oid), False)
            Return model
        End Get
    End Property

    <NonPersistent()>
    Public Property RokSaldoObalov As String
    ''' <summary>
    ''' Limits the card states to catalogue items whose Charakter is Obal. SaldoObalovPreTlac
    ''' returns the same filter as a plain collection for reports, and both read RokSaldoObalov.
    ''' </summary>
    <ServerCollectionTyp(GetType(tKartaStavOrganizacia))>
    Public ReadOnly Property SaldoObalov As XPServerCollectionSourceSun
        Get
            Dim rokUow As UnitOfWorkEcoSun = Uow
            If Not ExtensionsString.IsEmpty(RokSaldoObalov) Then rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokSaldoObalov, eAplikaciaTyp.pLCS, "1")
            Dim model = New XPServerCollectionSourceSun(rokUow, GetType(tKartaStavOrganizacia), CriteriaOperator.Parse("Organizacia.Oid = ? and Karta.Katalog.Charakter=?", Oid, eCharakterKarty.Obal), False)
            Return model
        End Get
    End Property

    <VisibleForReport()>
    Public ReadOnly Property SaldoObalovPreTlac As XPCollectionSun(Of tKartaStavOrganizacia)
        Get
            Dim rokUow As UnitOfWorkEcoSun = Uow
            If Not ExtensionsString.IsEmpty(RokSaldoObalov) Then rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokSaldoObalov, eAplikaciaTyp.pLCS, "1")
            Dim model = New XPCollectionSun(Of tKartaStavOrganizacia)(rokUow, CriteriaOperator.Parse("Organizacia.Oid = ? and Karta.Katalog.Charakter=?", Oid, eCharakterKarty.Obal))
            Return model
        End Get
    End Property

    <NonPersistent()>
    Public Property RokSaldoObalovPolozky As String
    ''' <summary>
    ''' Line items whose document belongs to this organization and whose stock card is of the Obal
    ''' character, in the year chosen by RokSaldoObalovPolozky.
    ''' </summary>
    <ServerCollectionTyp(GetType(tPolFS))>
    Public ReadOnly Property SaldoObalovPolozky As XPServerCollectionSourceSun
        Get
            Dim rokUow As UnitOfWorkEcoSun = Uow
            If Not ExtensionsString.IsEmpty(RokSaldoObalovPolozky) Then rokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokSaldoObalovPolozky, eAplikaciaTyp.pLCS, "1")
            Dim model = New XPServerCollectionSourceSun(rokUow, GetType(tPolFS), CriteriaOperator.Parse("DokladFS.Organizacia.Oid = ? and SkladKarta.Katalog.Charakter=?", Oid, eCharakterKarty.Obal), False)
            Return model
        End Get
    End Property

    ''' <summary>
    ''' First gathers, in memory, the customer price lists linked to this organization that have no
    ''' currency. Each one is either Platný, or Platný_Od_Do with today inside DatumOd..DatumDo by
    ''' date, both ends inclusive.
    ''' </summary>
    <ServerCollectionTyp(GetType(tCennikPolozka))>
    Public ReadOnly Property CennikPolozky As XPServerCollectionSourceSun
        Get
            Dim vystup = (From Cenniky In New XPQuery(Of tCennik)(Session)
                Join CenikOrgan In New XPQuery(Of tCennikOrganizacia)(Session)
                    On Cenniky.Oid Equals CenikOrgan.Cennik.Oid
                      Where CenikOrgan.Organizacia.Oid = Oid And Cenniky.Mena Is Nothing _
                                              And Cenniky.Typ = tCennik.eTypCennika.Na_zákazníka _
                                              And (Cenniky.Platnost = tCennik.ePlatnost.Platný Or (Cenniky.Platnost = tCennik.ePlatnost.Platný_Od_Do AndAlso Cenniky.DatumOd.Date <= Today.Date AndAlso Cenniky.DatumDo.Date >= Today.Date)
                                                )
                   Select Cenniky).ToList()

            ' Joins the price list Oids into a quoted, comma-separated list and drops the trailing
            ' comma. Two lists with Oids a and b give "'a','b'", which becomes the IN operand.
            Dim cennikCriteria As String = String.Empty
            If vystup.Count > 0 Then
                For x = 0 To vystup.Count - 1
                    cennikCriteria = cennikCriteria & "'" & vystup(x).Oid.ToString & "',"
                Next
                cennikCriteria = cennikCriteria.Substring(0, cennikCriteria.Length - 1)
            End If

            ' Server-mode source of the price list items whose Cennik is one of the collected
            ' lists.
            Dim model = New XPServerCollectionSourceSun(Session, GetType(tCennikPolozka), CriteriaOperator.Parse($"{NameOf(tCennikPolozka.Cennik)} IN ({cennikCriteria})"), False)
            Return model
        End Get
    End Property

    ''' <summary>
    ''' Counting goes through the Pripady association, which loads that collection.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PocetPripadov", "Počet kampaní")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property PocetPripadov As Integer
        Get
            Return Pripady.Count
        End Get
    End Property

    <DevExpress.Xpo.Aggregated()>
    <DevExpress.Xpo.Association("Organizacia-Prilohy", GetType(tPriloha))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Prilohy", "Prilohy")>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    <DevExpress.Xpo.Size(40)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PravaDelete", "Práva výmaz")>
    <GroupField("Oprávnenia")>
    Public Property iPravaDelete As String Implements iOpravnenia.iPravaDelete
    <DevExpress.Xpo.Size(40)>
    <DevExpress.Xpo.Indexed()>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PravaRead", "Práva čítanie")>
    <GroupField("Oprávnenia")>
    Public Property iPravaRead As String Implements iOpravnenia.iPravaRead
    <DevExpress.Xpo.Size(40)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PravaWrite", "Práva zápis")>
    <GroupField("Oprávnenia")>
    Public Property iPravaWrite As String Implements iOpravnenia.iPravaWrite


    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "DanovyUrad", "Daňový úrad")>
    <GroupField("Doplnkové polia")>
    Public Property DanovyUrad As tDanovyUrad

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "FyzickaOsoba", "Fyzická osoba")>
    Public Property FyzickaOsoba As tOsoba
    '-------
    '-dopravna doprava a techn servis
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Doprava", "Doprava")>
    Public Property Doprava As tDoprava
    <DevExpress.Xpo.Size(SizeAttribute.Unlimited)>
    <ShowInGrid(True)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "ServisnaSprava", "Servisná správa")>
    Public Property ServisnaSprava As String

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "TypWfsFD", "Typ schvaľovania FD")>
    Public Property TypWfsFD As tWfsTyp

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "DphVypocet", "DPH výpočet")>
    Public Property DphVypocet As eDphVypocetOP

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Telefony", "Telefony")>
    Public ReadOnly Property Telefony As XPCollectionSun
        Get
            Return ZoznamCisel(eTypCisla.Telefón)
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Mobily", "Mobily")>
    Public ReadOnly Property Mobily As XPCollectionSun
        Get
            Return ZoznamCisel(eTypCisla.Mobil)
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Maily", "Maily")>
    Public ReadOnly Property Maily As XPCollectionSun
        Get
            Return ZoznamCisel(eTypCisla.Mail)
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Faxy", "Faxy")>
    Public ReadOnly Property Faxy As XPCollectionSun
        Get
            Return ZoznamCisel(eTypCisla.Fax)
        End Get
    End Property
    ''' <summary>
    ''' Takes the first mail contact flagged MailModul1. ZoznamCisel adds the organization's own
    ''' contacts first, then branches, then persons, so an own mail wins. MailFaktura follows the
    ''' same order for the MailFaktury flag.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "MailModul1", "Email pre modul 1")>
    Public ReadOnly Property MailModul1 As tKomunikacneCislo
        Get
            Return ZoznamCisel(eTypCisla.Mail)?.Cast(Of tKomunikacneCislo).Where(Function(x) x.MailModul1).FirstOrDefault
        End Get
    End Property
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "MailElFaktura", "Email pre faktúry")>
    Public ReadOnly Property MailFaktura As tKomunikacneCislo
        Get
            Return ZoznamCisel(eTypCisla.Mail)?.Cast(Of tKomunikacneCislo).Where(Function(x) x.MailFaktury).FirstOrDefault
        End Get
    End Property


    ''' <summary>
    ''' Gathers the communication entries of one type from the organization itself, each of its
    ''' branches and each of its persons, in that order, into a new collection. Entries with no
    ''' TypCisla are skipped, and the same entry is added again if it appears under more than one
    ''' owner.
    ''' </summary>
    Public Function ZoznamCisel(TypCisla As eTypCisla) As XPCollectionSun
        Dim Qb As New XPCollectionSun(Session, GetType(tKomunikacneCislo), False)
        For Each Komunikacie As tKomunikacneCislo In KomunikacnyZoznam
            If Komunikacie.TypCisla IsNot Nothing Then
                If Komunikacie.TypCisla.TypID = TypCisla Then
                    Qb.Add(Komunikacie)
                End If
            End If
        Next
        For Each Prevadzka As tPrevadzka In Prevadzky
            For Each Komunikacie As tKomunikacneCislo In Prevadzka.KomunikacnyZoznam
                If Komunikacie.TypCisla IsNot Nothing Then
                    If Komunikacie.TypCisla.TypID = TypCisla Then
                        Qb.Add(Komunikacie)
                    End If
                End If
            Next
        Next
        For Each Osoba As tOsoba In Osoby
            For Each Komunikacie As tKomunikacneCislo In Osoba.KomunikacnyZoznam
                If Komunikacie.TypCisla IsNot Nothing Then
                    If Komunikacie.TypCisla.TypID = TypCisla Then
                        Qb.Add(Komunikacie)
                    End If
                End If
            Next
        Next
        Return Qb
    End Function

    ''' <summary>
    ''' Like ZoznamCisel but without the type filter and without skipping entries that lack
    ''' TypCisla. OnSaving filters this list for mail entries in the Obdario branch.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "KomunikacnyZoznamAll", "KomunikacnyZoznamAll")>
    Public ReadOnly Property KomunikacnyZoznamAll As XPCollectionSun(Of tKomunikacneCislo)
        Get
            Dim model As New XPCollectionSun(Of tKomunikacneCislo)(Session, False)
            For Each Komunikacie As tKomunikacneCislo In KomunikacnyZoznam
                model.Add(Komunikacie)
            Next
            For Each Prevadzka As tPrevadzka In Prevadzky
                For Each Komunikacie As tKomunikacneCislo In Prevadzka.KomunikacnyZoznam
                    model.Add(Komunikacie)
                Next
            Next
            For Each Osoba As tOsoba In Osoby
                For Each Komunikacie As tKomunikacneCislo In Osoba.KomunikacnyZoznam
                    model.Add(Komunikacie)
                Next
            Next
            Return model
        End Get
    End Property

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "PamKodV1", "PamKodV1")>
    <ShowInGrid(InGrid.UseDefault)>
    <GroupField("Systémové polia")>
    Public Property PamKodV1 As String

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "EDIFakturacneMiesto", "EDI fakturačné miesto")>
    Public Property EDIFakturacneMiesto As String

    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "NedavatDoPrikazu", "Nedávať do príkazu")>
    Public Property NedavatDoPrikazu As Boolean

    ''' <summary>
    ''' Size -1 makes the column unlimited.
    ''' </summary>
    <DevExpress.Xpo.Size(-1)>
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "UpozornenieOPF", "Upozornenie OPF")>
    Public Property UpozornenieOPF As String
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "IsDocHladanie", "ISDOC hľadanie")>
    Public Property IsDocHladanie As eIsDocHladanie

    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "IsDocCisloKarty", "ISDOC číslo karty")>
    Public Property IsDocCisloKarty As eIsDocKarta

    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "IsDocKatalogoveCislo", "ISDOC katalógové číslo")>
    Public Property IsDocKatalogoveCislo As eIsDocKarta

    <DevExpress.Xpo.Aggregated()>
    <DevExpress.Xpo.Association("Organizacia-Komunikacia", GetType(tKomunikacneCislo))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "KomunikacnyZoznam", "KomunikacnyZoznam")>
    Public ReadOnly Property KomunikacnyZoznam As XPCollectionSun
        Get
            Return GetCollection("KomunikacnyZoznam")
        End Get
    End Property
    '<tAdresa>
    <DevExpress.Xpo.Aggregated()>
    <DevExpress.Xpo.Association("Organizacia-Adresa", GetType(tAdresa))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Adresy", "Adresy")>
    Public ReadOnly Property Adresy As XPCollectionSun
        Get
            Return GetCollection("Adresy")
        End Get
    End Property
    Private _adresyAll As XpViewSun
    ''' <summary>
    ''' Built once per instance and then reused. The criterion takes addresses owned by the
    ''' organization, its branches or its persons. Unlike Adresy, it is a view and not the
    ''' association.
    ''' </summary>
    Public ReadOnly Property AdresyAll As XpViewSun
        Get
            If (_adresyAll Is Nothing) Then
                _adresyAll = New XpViewSun(Uow, GetType(tAdresa))
                Dim cr As CriteriaOperator = CriteriaOperator.Parse("(Organizacia.Oid = ?) Or (Prevadzka.Organizacia.Oid = ?) Or (Osoba.Organizacia.Oid = ?)", Oid, Oid, Oid)
                _adresyAll.Criteria = cr
            End If
            Return _adresyAll
        End Get
    End Property
    '</tAdresa>

    '<tBankovyUcet>
    <DevExpress.Xpo.Aggregated()>
    <DevExpress.Xpo.Association("Organizacia-BankovyUcet", GetType(tBankovyUcet))>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "BankoveUcty", "Bankové účty")>
    Public ReadOnly Property BankoveUcty As XPCollectionSun
        Get
            Return GetCollection("BankoveUcty")
        End Get
    End Property

    ''' <summary>
    ''' Joins the CisloOBJ values of this organization's ODPFV documents that are orders (OBJ true)
    ''' and not marked Vybavena 'V' into one string separated by ", ".
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("[<tDokladODPFV>][Organizacia = ^.Oid And OBJ = true And Vybavena <> 'V'].LISTAGG(CisloOBJ,', ')")>
    <ShowInGrid(False)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "NevybaveneObjOrganizacie", "Nevybavené objednávky organizácie")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property NevybaveneObjOrganizacie As String
        Get
            Return EvaluateAlias("NevybaveneObjOrganizacie")
        End Get
    End Property

    ''' <summary>
    ''' Averages only the ratings greater than zero, while the sum still adds all five values.
    ''' Ratings 4, 0, 3, 0 and 5 give 12 divided by 3, which is 4. When no rating is positive, the
    ''' result stays 0.
    ''' </summary>
    Private Function VypocitajRatingPriemer(lHodnota1 As Decimal, lHodnota2 As Decimal, lHodnota3 As Decimal, lHodnota4 As Decimal, lHodnota5 As Decimal) As Decimal
        Dim vysledok As Decimal
        Dim Pocet As Integer = 0

        If lHodnota1 > 0 Then Pocet += 1
        If lHodnota2 > 0 Then Pocet += 1
        If lHodnota3 > 0 Then Pocet += 1
        If lHodnota4 > 0 Then Pocet += 1
        If lHodnota5 > 0 Then Pocet += 1

        If Pocet > 0 Then
            vysledok = (lHodnota1 + lHodnota2 + lHodnota3 + lHodnota4 + lHodnota5) / Pocet
        End If
        Return vysledok
    End Function
    ''' <summary>
    ''' Compares the credit with the usage counted from work records and stores any overrun in
    ''' PrekrocenyKredit. OnSaving calls it only under RALRAREX and only when Kredit is not 0.
    ''' </summary>
    Private Sub AktualizujKredity()
        Dim AktualnyKreditVal As Decimal
        Dim Sucet As Integer = 0

        ' The loop exits after its first pass. Only the first tPraca is marked modified and
        ' contributes PocetVykonanychVyjazdovUplynulyQ to Sucet.
        For Each Praca As tPraca In Prace
            Praca.SetModified
            Sucet += Praca.PocetVykonanychVyjazdovUplynulyQ
            Exit For
        Next

        ' The amount left is Kredit minus usage plus the paid part. Kredit 10, usage 14 and
        ' KreditUhradene 2 give -2, so PrekrocenyKredit becomes 2. Any result of zero or more
        ' resets a nonzero overrun to 0.
        AktualnyKreditVal = Kredit - Sucet
        AktualnyKreditVal += KreditUhradene

        If AktualnyKreditVal < 0 Then
            PrekrocenyKredit = AktualnyKreditVal * -1
        Else
            If PrekrocenyKredit <> 0 Then
                PrekrocenyKredit = 0
            End If
        End If
    End Sub

    Private Function MamPlatneDataPreApiSynchronizaciu() As Boolean
        ' If there is no application data, the null-propagated comparison is Nothing, which If
        ' treats as False. Outside Obvofen the record is never valid for API sync. And does not
        ' short-circuit, so both HlavnaOsoba and WebObchod are always read.
        If AplikaciaDataEcoSun?.SpolocneAppData.Obvofen = True Then
            Return HlavnaOsoba IsNot Nothing And WebObchod = True
        End If

        Return False
    End Function
    ''' <summary>
    ''' The order matters. z_r1 and the derived texts are filled first. The API state is computed
    ''' next, then the flag-specific ID, discount and responsibility changes. The base OnSaving runs
    ''' last, so it sees all of these values.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' With application logic switched off, only the base save runs. No z_r1, ratings, credit,
        ' API state or propagation is done; the Rapid block below relies on this while it saves
        ' related records.
        If AplikacnaLogikaVypnuta Then MyBase.OnSaving() : Exit Sub

        ' The loop makes at most ten attempts to get a value from Sys3 that no other organization
        ' uses. A duplicate clears z_r1 and tries again. A duplicate on the tenth attempt throws
        ' ChangeForbidden, naming both organizations. An empty result or a deleted record ends the
        ' loop at once.
        If AktualizujDodod Then
            If String.IsNullOrEmpty(z_r1) Then
                Dim trvaj As Boolean = True
                Dim pocitadlo As Integer = 0
                Dim pZ_r1 As tOrganizacia = Nothing
                While trvaj
                    pocitadlo += 1
                    z_r1 = Sys3()
                    If Not String.IsNullOrEmpty(z_r1) And Not IsDeleted Then
                        ' The duplicate check runs in a separate new UnitOfWorkEcoSun, so it sees
                        ' stored organizations rather than this session's pending ones. The Oid
                        ' condition excludes this record itself.
                        Dim qry = New XPCollectionSun(Of tOrganizacia)(New UnitOfWorkEcoSun(oAplikaciaData), CriteriaOperator.Parse("[Oid] <> ?  AND [z_r1] = ?", Oid, z_r1))
                        If qry.Count <> 0 Then
                            If pocitadlo = 10 Then
                                trvaj = False
                                pZ_r1 = qry(0)
                                Throw New Fw.Data.ChangeForbidden(Me, $"Duplicitný údaj Z_R1: {z_r1} (Aktuálne Id: {IdOrganizacie}, Organizácia: {Nazov}, Existujúce Id: {pZ_r1.IdOrganizacie}, Organizácia: {pZ_r1.Nazov})")
                            End If
                            z_r1 = String.Empty
                        Else
                            trvaj = False
                        End If
                        qry = Nothing
                    Else
                        trvaj = False
                    End If
                End While
            End If
        End If
        ' Cinnosti is rebuilt from CinnostiOid on every save. The helper names the referenced
        ' tCinnostOrganizacie records by their Nazov.
        Cinnosti = Fw.Data.DataSpolFun.VytvorTextyzOid(Me, "CinnostiOid", GetType(tCinnostOrganizacie), "Nazov")
        RatingPriemer = VypocitajRatingPriemer(Rating1, Rating2, Rating3, Rating4, Rating5)
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.RALRAREX Then
            ' Credit is recalculated only under RALRAREX and only when a credit is set. With Kredit 0,
            ' PrekrocenyKredit keeps its last value.
            If Kredit <> 0 Then AktualizujKredity()
        End If
        ' If the ZmenenePriSynchronizacii bit is set, Xor clears just that bit and leaves the rest
        ' of the state as it was. Otherwise the state is reset to Ziadny, except that
        ' DataVymazane, set by OnDeleting, is kept.
        If StavOdoslatDoAPI.HasFlag(eStavOdoslatDoAPI.ZmenenePriSynchronizacii) Then
            StavOdoslatDoAPI = StavOdoslatDoAPI Xor eStavOdoslatDoAPI.ZmenenePriSynchronizacii
        Else
            If StavOdoslatDoAPI <> eStavOdoslatDoAPI.DataVymazane Then StavOdoslatDoAPI = eStavOdoslatDoAPI.Ziadny
        End If

        ' And does not short-circuit, so the validity check always runs. A record that qualifies
        ' for API sync and has no pending state becomes DataVytvorene when new and DataZmenene
        ' otherwise.
        If MamPlatneDataPreApiSynchronizaciu() And StavOdoslatDoAPI = eStavOdoslatDoAPI.Ziadny Then StavOdoslatDoAPI = If(NovyZaznam, eStavOdoslatDoAPI.DataVytvorene, eStavOdoslatDoAPI.DataZmenene)
        Dim lPlatnyFormatIco As Boolean
        ' IDs are generated only for new records under Pelvino. Whether the invoice address state
        ' is CZE selects both the number series and the document type assignment below.
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pelvino AndAlso NovyZaznam Then 'ak nieje zadané Id Organizácie treba vygenerovat
            lPlatnyFormatIco = False
            ' The comparison through ?. yields Nothing when the address, the state or its code is
            ' missing, and If treats Nothing as False. Only a code equal to "cze" in any letter
            ' case selects the Czech series.
            If FakturacnaAdresa?.Stat?.Skratka3?.ToLower().Equals("cze") Then lPlatnyFormatIco = True
            ' An existing non-numeric ID is kept. Only an empty or numeric ID is replaced by a
            ' generated number.
            If ExtensionsString.IsEmpty(IdOrganizacie) OrElse IsNumeric(IdOrganizacie) Then
                Dim max As Integer
                If lPlatnyFormatIco Then
                    max = (From l In New XPQuery(Of tOrganizacia)(Uow)
                           Join r In New XPQuery(Of tOrganizacia)(Uow)
                               On CInt(l.IdOrganizacie) + 1 Equals CInt(r.IdOrganizacie)
                           Where r Is Nothing AndAlso
                               l.FakturacnaAdresa.Stat.Skratka3.Equals("CZE")
                           Select CInt(l.IdOrganizacie)).Min
                Else
                    max = (From l In New XPQuery(Of tOrganizacia)(Uow)
                           Join r In New XPQuery(Of tOrganizacia)(Uow)
                               On CInt(l.IdOrganizacie) + 1 Equals CInt(r.IdOrganizacie)
                           Where r Is Nothing AndAlso
                               (r.FakturacnaAdresa Is Nothing OrElse r.FakturacnaAdresa.Stat Is Nothing OrElse Not r.FakturacnaAdresa.Stat.Skratka3.Equals("CZE"))
                           Select CInt(l.IdOrganizacie)).Min
                End If
                ' A query result of 0 starts the series: 10000 for Czech organizations and 1 for
                ' the rest. Any other result is raised by one. For example, 10457 gives
                ' IdOrganizacie "10458".
                Select Case max
                    Case = 0
                        If lPlatnyFormatIco Then
                            max = 10000
                        Else
                            max = 1
                        End If

                    Case Else
                        max += 1
                End Select

                IdOrganizacie = CStr(max) & ""
            End If
            If lPlatnyFormatIco Then 'ak je cesky subjekt, pre zaradenie sa najde Id pre nakup a predaj, ktore nesu v sebe c. sriadu ako posl. 0 
                ' For Czech organizations, TypDokladuOD is set to the Oid of the document type
                ' with code "400-CZ-00" when such a type exists, and to Nothing when it does not.
                ' The FindObject lookup runs twice when the type exists.
                TypDokladuOD = IIf(Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", "400-CZ-00")) IsNot Nothing, Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", "400-CZ-00")).Oid, Nothing)
            End If
        End If

        ' Runs on every save, but DajZlavyMiverio changes nothing unless Miverio is on and the
        ' record is new.
        DajZlavyMiverio()

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Obdario AndAlso NovyZaznam Then ''15.11.2024 MS#713   'ak je v kontaktnych udajoch zadaný mail, tak nastav
            ' For new records under Obdario, electronic invoicing is switched on. Every mail
            ' contact of the organization, its branches and its persons is flagged for invoices.
            PosielatFakturyElektronicky = True
            For Each item In KomunikacnyZoznamAll.Where(Function(k) k.TypCisla IsNot Nothing AndAlso k.TypCisla.TypID = eTypCisla.Mail)
                item.MailFaktury = True
            Next
        End If
        ' Under Kaktus, a new record's PravnySubjekt follows ICO: empty gives NezdanOsoba_Obcan,
        ' filled gives Právnický. This overrides whatever value was entered.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus AndAlso NovyZaznam Then ''19.11.2024 MS#708  'Ak je ICO zadané, tak je organizácia právnická
            If ExtensionsString.IsEmpty(ICO) Then 'Ak ICO nie je zadané, tak automaticky Nezistená osoba - Občan 
                PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan
            Else
                PravnySubjekt = EnumPravnySubjekt.Právnický
            End If
        End If

        If AplikaciaDataEcoSun.SpolocneAppData.RapidPS Then  'Rapid (150225AS)
            ' priradenyOldValue is set from Priradeny only in OnLoaded. It is therefore Nothing
            ' for a new record, and for a loaded record that had no Priradeny. Only then are cases
            ' and issued documents given this organization's responsible user.
            If priradenyOldValue Is Nothing Then 'nastav vsetkym Pripadom aj Dokladom zodpovedneho robo ako ma napisany v databaze Supervizora
                ' Application logic is switched off on this object while its cases are updated and
                ' switched back on before the base save. Each year's document unit of work has its
                ' own switch around its commit.
                AplikacnaLogikaVypnuta = True
                For Each pripad As tPripad In Pripady
                    pripad.Zodpovedny = Priradeny
                Next

                ' Each main year in ROTDict.HlavneRoky gets its own unit of work. In it, every
                ' issued document of this organization, and its saldo row when present, gets the
                ' tUzivatel with Priradeny's Oid, loaded into that same unit of work. The changes
                ' are committed year by year.
                For Each il As KeyValuePair(Of String, ObneDor.Fw.Base.AppRok) In AplikaciaDataEcoSun.ROTDict.HlavneRoky
                    Dim DokladUow As Data.UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, il.Key, eAplikaciaTyp.pLCS, "1")
                    DokladUow.AplikacnaLogikaVypnuta = True
                    Dim zoznam As List(Of tDokladVE) = New DevExpress.Xpo.XPQuery(Of tDokladVE)(DokladUow).Where(Function(s) s.Organizacia.Oid = Oid).Select(Function(s) s).ToList
                    Dim U As tUzivatel = DokladUow.GetObjectByOid(Of tUzivatel)(Priradeny)
                    For Each lDok As tDokladVE In zoznam
                        lDok.Zodpovedny = U
                        If lDok.Saldo IsNot Nothing Then lDok.Saldo.Zodpovedny = U
                    Next
                    DokladUow.CommitChanges()
                    DokladUow.AplikacnaLogikaVypnuta = False
                Next
                AplikacnaLogikaVypnuta = False
            End If
        End If
        MyBase.OnSaving()
    End Sub

    Private Sub DajZlavyMiverio()
        ' This applies only to new organizations under Miverio, when both the organization's ICO
        ' and the IcoPelvinoCZ setting are filled. The customer discount is then set to a fixed
        ' 2. The turnover scheme is the one whose Nazov equals that setting. The turnover is
        ' measured from now, because no document is passed.
        If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Miverio AndAlso NovyZaznam Then 'sme v zakazníkovi a je Nová organizácia
            Dim Icotrebor As String = Me.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IcoPelvinoCZ
            If ExtensionsString.IsNotEmpty(ICO) AndAlso ExtensionsString.IsNotEmpty(Icotrebor) Then  'je vyplnene ICO organizacie a IcoPelvinoCz je nejake nastavene
                Me.OdberatelskaZlava = 2
                Me.ObratovaZlavaId = Uow.FindObject(Of tZlavaObratova)(CriteriaOperator.Parse("Nazov = ? ", Icotrebor))
                ' AktualnyObratPreZlavu is passed ByRef as a property. VB copies the computed
                ' turnover back into it after the call, so both the percent and the turnover are
                ' stored. Decimal.MinValue as ZlaOdpoved makes ObratovuZlavu always look up the
                ' band.
                Me.AktualnaObratovaZlava = ObratovuZlavu(Me.ObratovaZlavaId, "", Decimal.MinValue, Nothing, Uow, Me, Me.AktualnyObratPreZlavu)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after the base handler and only while application logic is on. A filled ICO upgrades
    ''' only NezdanOsoba_Obcan to Právnický and leaves any other subject type unchanged. An emptied
    ''' ICO forces NezdanOsoba_Obcan.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Exit Sub
        If propertyName = NameOf(ICO) Then
            If ExtensionsString.IsNotEmpty(ICO) AndAlso PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan Then
                PravnySubjekt = EnumPravnySubjekt.Právnický
            End If

            If ExtensionsString.IsEmpty(ICO) Then
                If PravnySubjekt <> EnumPravnySubjekt.NezdanOsoba_Obcan Then
                    PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan
                End If
            End If
        End If
    End Sub

    Protected Overrides Sub OnDeleting()
        ' Marking DataVymazane here makes the state survive the OnSaving pass that follows the
        ' delete, because that pass does not reset DataVymazane to Ziadny.
        If MamPlatneDataPreApiSynchronizaciu() Then StavOdoslatDoAPI = eStavOdoslatDoAPI.DataVymazane
        MyBase.OnDeleting()
    End Sub
    <NonPersistent()>
    Public priradenyOldValue As tUzivatel
    ''' <summary>
    ''' Remembers Priradeny as it was when loaded. OnSaving compares against this value to decide
    ''' whether to propagate the responsible user.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        priradenyOldValue = Me.Priradeny
    End Sub
    Protected Overrides Sub OnSaved()
        ' With application logic off, only the base handler runs. Otherwise, after the base save
        ' of a record that is not deleted, the global own-organization settings are reloaded when
        ' this is the own organization, and the export is attempted.
        If AplikacnaLogikaVypnuta Then MyBase.OnSaved() : Exit Sub

        MyBase.OnSaved()

        If Not IsDeleted Then
            ' The ?. chain gives Nothing when application data is missing, and If treats it as
            ' False. The reload happens only when the configured own-organization Oid equals this
            ' record's Oid.
            If AplikaciaDataEcoSun?.SpolocneAppBase?.OidVlastnaOrganizacia.Equals(Oid) Then AplikaciaDataEcoSun.Nastavenia.Global.PrenacitajVlastnuOrganizaciu()
            'AE 150922
            Call DatoveFunkcieEcosun.TryExportDodod(Me)
            'end AE 150922
        End If

    End Sub

    ''' <summary>
    ''' Creates or reschedules the one open task tagged GENDOXX for an organization whose Dolezitost
    ''' has a nonzero PocetMesiacov. The work is done in a new unit of work that is committed before
    ''' returning. A Nothing organization, a missing Dolezitost or zero months returns Nothing.
    ''' </summary>
    Public Shared Function PridajUlohuDolezitostKontaktu(lorganizacia As tOrganizacia) As tUloha
        Dim DolezitostOrg As tOrganizacia
        Dim DolezitostUloha As tUloha = Nothing
        DolezitostOrg = lorganizacia

        If DolezitostOrg IsNot Nothing AndAlso Not DolezitostOrg.Dolezitost Is Nothing AndAlso Not DolezitostOrg.Dolezitost.PocetMesiacov = Nothing Then
            Using sess = New UnitOfWorkEcoSun(DirectCast(DolezitostOrg.Session, Data.UnitOfWorkEcoSun).AplikaciaData)
                Dim termin As Date = Nothing
                Dim lNow As Date = Now
                Dim txx As Date
                'ponechat stary termín až do splnenia ulohy, kedze sa od nej odvija upraveny termin (chcu novy termin startovat od aktualneho datumu)(050225AS)
                Dim txd As Date = CDate(sess.Evaluate(Of tUloha)(CriteriaOperator.Parse("Max(Datum)"),
                                      CriteriaOperator.Parse("Organizacia.Oid = ? and Tag2 = ? and Dokoncene = ? ", DolezitostOrg.Oid, STR_GENDOXX, True)))
                ' The latest completed GENDOXX task date and the latest case date both count as
                ' the last contact. A default date, meaning no result, is ignored. The later of
                ' the two is kept in termin.
                If txd <> Nothing Then

                    If termin < txd Then
                        termin = txd
                    End If
                End If

                txx = CDate(sess.Evaluate(Of tPripad)(CriteriaOperator.Parse("Max(Datum) "),
                                      CriteriaOperator.Parse("Organizacia.Oid = ?", DolezitostOrg.Oid)))

                If txx <> Nothing Then
                    If termin < txx Then
                        termin = txx
                    End If
                End If
                ' The next deadline counts from the later of now and the last contact. For
                ' example, a last case dated one month ahead with PocetMesiacov 3 gives four
                ' months ahead. That date then moves to the start of its week through
                ' dajZaciatokTyzdna.
                If termin <> Nothing Then
                    If termin > lNow Then
                        lNow = termin
                    End If
                End If
                ' Only an uncompleted GENDOXX task is reused. Completed ones stay as history,
                ' which is why the next deadline is based on their dates.
                DolezitostUloha = sess.FindObject(Of tUloha)(CriteriaOperator.Parse("Organizacia.Oid = ? and Tag2 = ? and Dokoncene = ? ", DolezitostOrg.Oid, STR_GENDOXX, False))
                lNow = lNow.AddMonths(DolezitostOrg.Dolezitost.PocetMesiacov)
                lNow = PomocneFunkcie.dajZaciatokTyzdna(lNow)
                If DolezitostUloha Is Nothing Then

                    DolezitostUloha = New tUloha(sess)
                    DolezitostUloha.Organizacia = sess.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ? ", DolezitostOrg.Oid))
                    DolezitostUloha.PlanAktivita = sess.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Oid = ? ", DolezitostOrg.Dolezitost.PlanAktivita.Oid))
                    DolezitostUloha.Zodpovedny = DolezitostOrg.oAplikaciaData.AktualnyUzivatelFromUnit(sess) 'AB160921 
                    ' Zadal is the same user as Zodpovedny, fetched again by Oid inside the
                    ' session so both references belong to it. _RobimOpakUl is set on both paths
                    ' before the commit.
                    DolezitostUloha.Zadal = sess.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Oid = ? ", DolezitostUloha.Zodpovedny.Oid))
                    DolezitostUloha.Tag2 = STR_GENDOXX
                    DolezitostUloha.DatumVytvorenia = Now
                    DolezitostUloha.Termin = lNow
                    DolezitostUloha._RobimOpakUl = True
                    sess.CommitChanges()
                Else
                    DolezitostUloha.Termin = lNow
                    DolezitostUloha._RobimOpakUl = True
                    sess.CommitChanges()
                End If
            End Using
        End If
        Return DolezitostUloha
    End Function
    '23.10.2015
    Protected Overrides Sub OnDeleted()
        ' With application logic off, the delete export is skipped. Otherwise it runs before the
        ' base OnDeleted.
        If AplikacnaLogikaVypnuta Then MyBase.OnDeleted() : Exit Sub
        'AE 150922
        DatoveFunkcieEcosun.TryExportDododDelete(Me)
        'end AE 150922
        MyBase.OnDeleted()
    End Sub
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' A trimmed ICO is put before the name with ", ". ICO " 123 " with name N gives "123,
            ' N". A Nothing ICO gives just the name. An empty ICO still produces a leading ", ".
            If ICO IsNot Nothing Then
                Return ICO.Trim & ", " & Nazov
            Else
                Return Nazov
            End If
        End Get
    End Property
    ''' <summary>
    ''' Name followed by the ICO in parentheses, computed by the alias.
    ''' </summary>
    <DevExpress.Xpo.PersistentAlias("Concat(Nazov,' (',ICO,')')")>
    <ShowInGrid(InGrid.No)>
    <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "LogText", "LogText")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property LogText As String
        Get
            Return EvaluateAlias("LogText")
        End Get
    End Property

    ''' <summary>
    ''' Returns the discount percent for an organization's turnover under a turnover scheme. The
    ''' turnover goes back ByRef in lobrat and the document count is accumulated internally. Without
    ''' lOrganizacia, Doklad is required: its date anchors the period and an explanation text is
    ''' built. With lOrganizacia, the period runs back from now.
    ''' </summary>
    Public Function ObratovuZlavu(ByVal lZlavaObratova As tZlavaObratova, ByRef textPouzitejZlavy As String,
                                  ByVal ZlaOdpoved As Decimal, ByVal Doklad As tDoklad,
                                  ByVal DokladUow As Data.UnitOfWorkEcoSun,
                                  ByRef lOrganizacia As tOrganizacia,
                                  ByRef lobrat As Decimal) As Decimal



        Dim odDatumu As Date
        Dim pocDokladov As Integer = 0
        Dim ZlavaPos As Decimal = ZlaOdpoved 'navratova hodnota, deafult vyjadruje, ze vstupna hodnota je z-Ceny)

        ' lobrat is reset because the yearly loop only adds to it.
        lobrat = 0
        Dim qry As New XPQuery(Of tUctovnyRok)(DokladUow)

        ' The look-back is PocetMesiacovSpet months, or 12 when that is 0. A scheme with 6 months
        ' and a document dated in month M starts at month M-6 of the document's timeline.
        If lOrganizacia Is Nothing Then
            odDatumu = Doklad.Datum.AddMonths(IIf(lZlavaObratova.PocetMesiacovSpet = 0, -12, (lZlavaObratova.PocetMesiacovSpet * -1)))
        Else
            odDatumu = Now.AddMonths(IIf(lZlavaObratova.PocetMesiacovSpet = 0, -12, (lZlavaObratova.PocetMesiacovSpet * -1)))
        End If
        'doplnenie o vyratavanie zo starych rokov
        For Each ROKID As String In (From Roky In qry Where Roky.Zaciatok.Year >= odDatumu.Year Order By Roky.Nazov Descending Select Roky.Nazov Group By Nazov Into Group Select Nazov).ToList
            Dim duow As Fw.Data.UnitOfWorkSun
            ' Every distinct accounting year whose start year is at or after the start year of the
            ' period contributes. Its turnover is summed through a unit of work opened for that
            ' year, and pocDokladov accumulates across the years.
            duow = DatoveFunkcieEcosun.DajUowRoka(ROKID, DokladUow, False, "1")
            lobrat += VyratajObratZakaznika(lZlavaObratova, odDatumu, pocDokladov, ZlaOdpoved, Doklad, duow, lOrganizacia)
        Next

        ' A turnover equal to ZlaOdpoved skips the band lookup and returns ZlaOdpoved unchanged.
        If lobrat <> ZlaOdpoved Then
            Dim qpol = (From ZonZliav In New XPQuery(Of tZlavaObratovaPol)(DokladUow)
                        Where ZonZliav.Zlava.Oid = lZlavaObratova.Oid
                        Order By ZonZliav.HornaHranica
                        Select ZonZliav.Percento,
                                    ZonZliav.HornaHranica).ToArray()

            Dim hranica As Decimal = 0
            Dim dolnaHranica As Decimal = 0
            Dim HH As Decimal = 0
            ' The bands are ordered by upper bound, and the first one whose upper bound is at
            ' least the turnover wins. With bands 1000 at 2%, 5000 at 5% and higher, a turnover of
            ' 3200 gives 5% with limits 1000 to 5000. A turnover above every bound leaves the
            ' percent at 0.
            For i As Integer = 0 To qpol.Count - 1
                If qpol(i).HornaHranica >= lobrat Then 'nenulova hranica mensia rovnaAko Ošetrenie Int32.Max 
                    hranica = qpol(i).Percento
                    HH = qpol(i).HornaHranica
                    If i > 0 Then dolnaHranica = qpol(i - 1).HornaHranica

                    Exit For
                End If
            Next


            ' The explanation text is written only in the document case, where Doklad.Datum is
            ' available for the period end.
            If lOrganizacia Is Nothing Then
                textPouzitejZlavy = $"{vbNewLine}Obrat: {lobrat:c2} z {pocDokladov:f0} dokladov{vbNewLine}" &
                                                $"Za obdobie: {odDatumu.ToString("dd-MM-yyyy")} - {Doklad.Datum.ToString("dd-MM-yyyy")}{vbNewLine}" &
                                                $"{vbNewLine}Zľava: {String.Empty} - {lZlavaObratova.Nazov}{vbNewLine}" &
                                                 $"Hranice: {dolnaHranica.ToString("c2")} - {HH.ToString("c2")}.  Percento zľavy: {hranica:f2}%"
            End If

            ZlavaPos = hranica

        End If

        Return ZlavaPos
    End Function

    ''' <summary>
    ''' Sums issued documents in one year's unit of work and adds their count to pocDokladov. With
    ''' Doklad, it takes that document's organization, excludes the document itself and caps the
    ''' dates at its date. With only lOrganizacia, it takes every document from odDatumu onward.
    ''' With neither, the list is empty and the sum is 0.
    ''' </summary>
    Public Function VyratajObratZakaznika(lZlavaObratova As tZlavaObratova, odDatumu As Date,
                                          ByRef pocDokladov As Integer, ZlaOdpoved As Decimal,
                                          Doklad As tDoklad, DokladUow As UnitOfWorkEcoSun, lOrganizacia As tOrganizacia) As Decimal
        Dim tstlistRoznice As New List(Of System.Tuple(Of Decimal, Decimal))

        Dim zliav As Decimal = ZlaOdpoved 'navratova hodnota, deafult vyjadruje, ze vstupna hodnota je z-Ceny)


        Dim qryObrat = New DevExpress.Xpo.XPQuery(Of tDokladVE)(DokladUow)


        If Doklad IsNot Nothing Then
            zliav = 0
            tstlistRoznice = (From ZonDokladov In qryObrat
                              Where ZonDokladov.Organizacia.Oid = Doklad.Organizacia.Oid _
                              And Not ZonDokladov.Oid = Doklad.Oid _
                              And ZonDokladov.Datum >= odDatumu _
                              And ZonDokladov.Datum <= Doklad.Datum
                              Select New System.Tuple(Of Decimal, Decimal)(ZonDokladov.Celkom, ZonDokladov.Zaklad)).ToList    ' 08.03.2021 pridavame aj pre FA zalohu

        ElseIf Doklad Is Nothing AndAlso lOrganizacia IsNot Nothing Then
            zliav = 0
            tstlistRoznice = (From ZonDokladov In qryObrat
                              Where ZonDokladov.Organizacia.Oid = lOrganizacia.Oid _
                              And ZonDokladov.Datum >= odDatumu
                              Select New System.Tuple(Of Decimal, Decimal)(ZonDokladov.Celkom, ZonDokladov.Zaklad)).ToList    ' 08.03.2021 pridavame aj pre FA zalohu

        End If

        ' BezDPH sums Zaklad, the amount without VAT. Any other setting sums Celkom. The result
        ' replaces the initial ZlaOdpoved value in every case.
        If lZlavaObratova.ZlavuRataZCeny = enumZCeny.BezDPH Then
            zliav = tstlistRoznice.Sum(Function(i) i.Item2)   ' bez DPH
        Else
            zliav = tstlistRoznice.Sum(Function(i) i.Item1)   ' s DPH
        End If

        pocDokladov += tstlistRoznice.Count
        Return zliav
    End Function


    ''' <summary>
    ''' For objects outside the listed types, and always for tVtzZariadenieNezaradene because of the
    ''' OrElse, the member is cleared directly and reference checking is switched off on that
    ''' object. The base ClearReferences runs in every case.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        '!!!Tu som upravil co dostava do s funkciou vynimka alebo podmienku mozno preto padali vtz udaje pri servisne spravu
        If (Not TypeOf theObject Is tPrevadzka AndAlso
                    Not TypeOf theObject Is tOsoba AndAlso
                    Not TypeOf theObject Is tSuvisiacaOrganizacia AndAlso
                    Not TypeOf theObject Is tPosta AndAlso
                    Not TypeOf theObject Is tPripad AndAlso
                    Not TypeOf theObject Is tOrganizacia AndAlso
                    Not TypeOf theObject Is tUloha AndAlso
                     Not TypeOf theObject Is tVtzZariadenieDraha AndAlso
                     Not TypeOf theObject Is tVtzZariadenieElektricke AndAlso
                     Not TypeOf theObject Is tVtzZariadeniePHP AndAlso
                     Not TypeOf theObject Is tVtzZariadeniePlynove AndAlso
                     Not TypeOf theObject Is tVtzZariadenieTlakove AndAlso
                     Not TypeOf theObject Is tVtzZariadenieZdvihacie AndAlso
                     Not TypeOf theObject Is tVtzPoziarnyUzaver AndAlso
                     Not TypeOf theObject Is tVtzZariadenieHydrant) OrElse
                     TypeOf theObject Is tVtzZariadenieNezaradene Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function


#Region "Fields"
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Created lazily on first access and shared by the whole type.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each property wraps its stored name in an OperandProperty through GetNestedName, so criteria
    ''' can be built from typed members rather than literal strings. The constructor with
    ''' propertyName passes it to the base for nested paths.
    ''' </summary>
    Public Class FieldsClass
        Inherits tOrganizaciaBase.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const PamKodV1FieldName As String = "PamKodV1"
        Public ReadOnly Property PamKodV1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PamKodV1FieldName))
            End Get
        End Property

        Public Const z_r1FieldName As String = "z_r1"
        Public ReadOnly Property z_r1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(z_r1FieldName))
            End Get
        End Property

        Public Const EswIDFieldName As String = "EswID"
        Public ReadOnly Property EswID As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(EswIDFieldName))
            End Get
        End Property

        Public Const IdOrganizacieFieldName As String = "IdOrganizacie"
        Public ReadOnly Property IdOrganizacie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(IdOrganizacieFieldName))
            End Get
        End Property


        Public Const ICOFieldName As String = "ICO"
        Public ReadOnly Property ICO As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ICOFieldName))
            End Get
        End Property
        Public Const DICFieldName As String = "DIC"
        Public ReadOnly Property DIC As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DICFieldName))
            End Get
        End Property

        Public Const RegCisFieldName As String = "RegCis"
        Public ReadOnly Property RegCis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RegCisFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Unlike its neighbours, this one uses an inline string rather than a FieldName constant.
        ''' </summary>
        Public ReadOnly Property ZakazanaAktivacia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ZakazanaAktivacia"))
            End Get
        End Property

        Public Const PrevadzkyFieldName As String = "Prevadzky"
        Public ReadOnly Property Prevadzky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrevadzkyFieldName))
            End Get
        End Property

        Public Const PrilohyFieldName As String = "Prilohy"
        Public ReadOnly Property Prilohy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrilohyFieldName))
            End Get
        End Property

        Public Const TelefonyFieldName As String = "Telefony"
        Public ReadOnly Property Telefony As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TelefonyFieldName))
            End Get
        End Property

        Public Const MobilyFieldName As String = "Mobily"
        Public ReadOnly Property Mobily As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MobilyFieldName))
            End Get
        End Property

        Public Const MailyFieldName As String = "Maily"
        Public ReadOnly Property Maily As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MailyFieldName))
            End Get
        End Property

        Public Const FaxyFieldName As String = "Faxy"
        Public ReadOnly Property Faxy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(FaxyFieldName))
            End Get
        End Property

        Public Const KomunikacnyZoznamFieldName As String = "KomunikacnyZoznam"
        Public ReadOnly Property KomunikacnyZoznam As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KomunikacnyZoznamFieldName))
            End Get
        End Property

        Public Const AdresyFieldName As String = "Adresy"
        Public ReadOnly Property Adresy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(AdresyFieldName))
            End Get
        End Property

        Public Const BankoveUctyFieldName As String = "BankoveUcty"
        Public ReadOnly Property BankoveUcty As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(BankoveUctyFieldName))
            End Get
        End Property

        Public Const UserVtzWebOpravnenieFieldName As String = "UserVtzWebOpravnenie"
        Public ReadOnly Property UserVtzWebOpravnenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UserVtzWebOpravnenieFieldName))
            End Get
        End Property

        Public Const FyzickaOsobaFieldName As String = "FyzickaOsoba"
        Public ReadOnly Property FyzickaOsoba As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(FyzickaOsobaFieldName))
            End Get
        End Property

        Public Const LogStringFieldName As String = "LogString"
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property


    End Class
#End Region

#Region "Implements"
    ''' <summary>
    ''' The workflow interface reads this to classify every organization under the Organizácie
    ''' agenda.
    ''' </summary>
    Public ReadOnly Property Agenda() As eWfsAgenda Implements iSchvalovanie.Agenda
        Get
            Return eWfsAgenda.Organizácie
        End Get
    End Property

#End Region

#Region "Methods"
    ''' <summary>
    ''' Wraps Nazov at pPocetZnakov characters, 40 by default, through ZalomText. AppendLine adds a
    ''' final newline.
    ''' </summary>
    Public Overridable Overloads Function OrganizaciaToString(Optional pPocetZnakov As Integer = 40) As String

        Dim lsb = New System.Text.StringBuilder
        lsb.AppendLine($"{Nazov.ZalomText(pPocetZnakov)}")
        ' Trim with the characters of Environment.NewLine strips CR and LF from both ends,
        ' removing the newline that AppendLine added and any others left at the edges by wrapping.
        Return lsb.ToString.Trim(Environment.NewLine.ToCharArray)
    End Function

#End Region


End Class

' Defines an XPO persistent organization record with scalar fields, references to lookup and
' related objects, aggregated child collections, and collections rebuilt from a query on every
' read. Every settable property except Poznamka stores through SetPropertyValue, so XPO tracks
' each change. A save first runs OnSaving, which may assign a z_r1 code and then rejects duplicate
' z_r1 and IdOrganizacie values by throwing ChangeForbidden before the base save logic runs. After
' a completed save, OnSaved passes the object to GlobalData.TryExportDodod, and OnDeleted passes
' it to GlobalData.TryExportDododDelete. GetPropertyError supplies editor validation for
' IdOrganizacie and ICO, and the nested FieldsClass exposes property paths as criteria operands.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace CRM

    ''' <summary>
    ''' Inherits XPObjectObneDor and overrides its hooks WinEditForm, OnSaving, OnSaved, OnDeleted,
    ''' LogString and GetPropertyError, so behaviour around saving and display is split between this
    ''' class and that base.
    ''' </summary>
    Public Class Organizacia
        Inherits XPObjectObneDor


#Region "Constants"

        ''' <summary>
        ''' Used as the caption of EswID below; because it is Public, other code can show the same
        ''' caption and stay in step with it.
        ''' </summary>
        Public Const STR_ESWID As String = "ESW ID"

#End Region

#Region "Private members"

        ''' <summary>
        ''' Backing store for the key. It is written through the Oid property so that XPO sees the
        ''' change, and the query-built collections read it directly when they filter by this
        ''' record.
        ''' </summary>
        Private _Oid As Guid
        ''' <summary>
        ''' Besides being set directly, this may be filled by OnSaving from
        ''' GlobalData.GetUniqueCode, and OnSaving checks it for duplicates.
        ''' </summary>
        Private _z_r1 As String
        Private _oasis As Boolean
        Private _EswID As String
        ''' <summary>
        ''' Starts as "" rather than Nothing, as does _IdOrganizacie. Every other string field here
        ''' starts as Nothing until it is assigned.
        ''' </summary>
        Private _Nazov As String = ""
        Private _popis As String
        ''' <summary>
        ''' The initial "" matters in two places: LogString tests only for Nothing, so "" still
        ''' produces text, and the save-time uniqueness query compares this exact value against
        ''' other records.
        ''' </summary>
        Private _IdOrganizacie As String = ""
        Private _SkratenyNazov As String
        Private _iCO As String
        Private _RegCis As String
        Private _Kategoria1 As KategoriaKontaktu1
        Private _Kategoria2 As KategoriaKontaktu2
        Private _Kategoria3 As KategoriaKontaktu3
        Private _TypOrganizacie As TypOrganizacie
        Private _Stav As StavKontaktu
        Private _ZdrojKontaktu As ZdrojKontaktu
        Private _Dolezitost As DolezitostKontaktu
        Private _Priradeny As System.Uzivatel
        Private _Partner As Organizacia
        Private _Telefon As KomunikacneCislo
        Private _Mobil As KomunikacneCislo
        Private _Fax As KomunikacneCislo
        Private _Mail As KomunikacneCislo
        Private _WebMeno As String
        Private _WebHeslo As String
        Private _Neplatny As Boolean
        Private _ZakazanaAktivacia As Boolean
        Private _ObratRocny As Decimal
        Private _obratMinRocny As Decimal
        Private _obratPredMinRocny As Decimal
        Private _PohladavkyPoSplatnosti As Decimal
        ''' <summary>
        ''' Holds Poznamka's text. The DelayedAttribute on Poznamka names this field, so XPO fetches
        ''' the text from the database only when Poznamka is first read, not with the rest of the
        ''' record.
        ''' </summary>
        Private PoznamkaData As New XPDelayedProperty
        Private _PostovaAdresa As Adresa
        Private _FakturacnaAdresa As Adresa
        Private _OrganizacnaJednotka As OrganizacnaJednotka
        Private _SkupinaPartnerov As SkupinaPartnerov
        Private _TypPartnera As EnumTypPartnera
        Private _PravnySubjekt As EnumPravnySubjekt
        Private _dobaSplatnosti As Integer
        Private _kredit As Decimal
        Private _prekrocenyODni As Integer
        Private _prekrocenyKredit As Decimal
        Private _HlavnaOsoba As Osoba
        Private _HlavnyUcet As BankovyUcet
        Private _DeleteDodod As Boolean
        Private _AktualizujDodod As Boolean
        ''' <summary>
        ''' NonPersistent, so the value lives only on the in-memory instance and is never written to
        ''' the database; it starts as False for every instance constructed.
        ''' </summary>
        <NonPersistent()>
        Public NeaktualizovatDodod As Boolean = False

#End Region
        ''' <summary>
        ''' Does not pass a session on to the base class, unlike the constructor that takes a
        ''' Session.
        ''' </summary>
        Public Sub New()
            'Empty default constructor
        End Sub

        ''' <summary>
        ''' Binds the object to the given session. XPO requires this signature to create instances
        ''' when it loads stored records.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' Key(True) tells XPO to generate the Guid key itself, so callers normally leave Oid
        ''' unset. ShowInGrid Hidden keeps the column out of the default grid layout.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <Key(True)>
        Public Property Oid() As Guid
            Get
                Return _Oid
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue assigns the field and raises the change notification XPO uses
                ' to mark the object modified. The first argument must match the property name
                ' exactly, or the change is reported under the wrong name.
                SetPropertyValue("Oid", _Oid, value)
            End Set
        End Property

        ''' <summary>
        ''' The edit form is named only by this text, so if the form is renamed and this literal is
        ''' not, the compiler does not catch it.
        ''' </summary>
        Public Overrides Function WinEditForm() As String
            Return "frmEditOrganizacia"
        End Function

        ''' <summary>
        ''' PersistentAlias lets criteria and sorting refer to Priloha by expanding it into the
        ''' Prilohy count expression. It is True when at least one Priloha is linked; for example,
        ''' two attachments give 2&gt;0, which is True, and none gives False.
        ''' </summary>
        <PersistentAlias("Prilohy.Count>0")>
        <DisplayName("Príloha")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public ReadOnly Property Priloha() As Boolean
            Get
                ' EvaluateAlias computes the alias expression on this loaded object, and the
                ' Object result is converted to Boolean when it is returned.
                Return EvaluateAlias("Priloha")
            End Get
        End Property

        ''' <summary>
        ''' The column is sized for 8 characters and indexed, and the index serves the lookup by
        ''' z_r1 that OnSaving runs on every save of a record with a code.
        ''' </summary>
        <Size(8)>
        <DisplayName("Z_r1 (OASIS)")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <Indexed>
        Public Property z_r1() As String
            Get
                Return _z_r1
            End Get
            Set(ByVal value As String)
                ' If AktualizujDodod is True and this is left empty, OnSaving fills it before the
                ' duplicate check runs.
                SetPropertyValue("z_r1", _z_r1, value)
            End Set
        End Property

        ''' <summary>
        ''' The caption comes from STR_ESWID, so changing that constant changes the label shown here
        ''' as well.
        ''' </summary>
        <Size(14)>
        <DisplayName(STR_ESWID)>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property EswID() As String
            Get
                Return _EswID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("EswID", _EswID, value)
            End Set
        End Property

        ''' <summary>
        ''' Appears in both duplicate-error messages built in OnSaving and as the second part of
        ''' LogString, so it is the name users see when a conflict is reported.
        ''' </summary>
        <ShowInGrid()>
        <DisplayName("Názov")>
        <Size(75)>
        Public Property Nazov() As String
            Get
                Return _Nazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Nazov", _Nazov, value)
            End Set
        End Property

        <DisplayName("Popis")>
        <Size(75)>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property Popis() As String
            Get
                Return _popis
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Popis", _popis, value)
            End Set
        End Property

        ''' <summary>
        ''' GetPropertyError requires this to be non-empty and OnSaving requires it to be unique
        ''' among other records, unless GlobalData.ObneDorDat is set. Size(20) bounds the stored
        ''' length.
        ''' </summary>
        <DisplayName("ID Organizácie")>
        <Size(20)>
        <ShowInGrid()>
        Public Property IdOrganizacie() As String
            Get
                Return _IdOrganizacie
            End Get
            Set(ByVal value As String)
                SetPropertyValue("IdOrganizacie", _IdOrganizacie, value)
            End Set
        End Property

        ''' <summary>
        ''' A stored string of at most 20 characters. It takes no part in the validation or
        ''' uniqueness checks of this class.
        ''' </summary>
        <DisplayName("Skr.názov")>
        <Size(20)>
        <ShowInGrid()>
        Public Property SkratenyNazov() As String
            Get
                Return _SkratenyNazov
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SkratenyNazov", _SkratenyNazov, value)
            End Set
        End Property

        ''' <summary>
        ''' An empty value is reported by GetPropertyError only as a Warning, unlike IdOrganizacie,
        ''' which is reported as Critical.
        ''' </summary>
        <Size(12)>
        <ShowInGrid()>
        <DisplayName("IČO")>
        Public Property ICO() As String
            Get
                Return _iCO
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ICO", _iCO, value)
            End Set
        End Property

        ''' <summary>
        ''' A stored string of at most 18 characters with no checks in this class.
        ''' </summary>
        <Size(18)>
        <DisplayName("Registračné číslo")>
        <ShowInGrid()>
        Public Property RegCis() As String
            Get
                Return _RegCis
            End Get
            Set(ByVal value As String)
                SetPropertyValue("RegCis", _RegCis, value)
            End Set
        End Property

        ''' <summary>
        ''' Kategoria1, Kategoria2 and Kategoria3 are three separate lookup types. Each has its own
        ''' FieldsClass, which the Fields entries below use to build nested criteria paths.
        ''' </summary>
        <DisplayName("Kat1")>
        Public Property Kategoria1() As KategoriaKontaktu1
            Get
                Return _Kategoria1
            End Get
            Set(ByVal value As KategoriaKontaktu1)
                SetPropertyValue("Kategoria1", _Kategoria1, value)
            End Set
        End Property

        <DisplayName("Kat2")>
        Public Property Kategoria2() As KategoriaKontaktu2
            Get
                Return _Kategoria2
            End Get
            Set(ByVal value As KategoriaKontaktu2)
                SetPropertyValue("Kategoria2", _Kategoria2, value)
            End Set
        End Property

        <DisplayName("Kat3")>
        Public Property Kategoria3() As KategoriaKontaktu3
            Get
                Return _Kategoria3
            End Get
            Set(ByVal value As KategoriaKontaktu3)
                SetPropertyValue("Kategoria3", _Kategoria3, value)
            End Set
        End Property

        ''' <summary>
        ''' This property has the same name as its type. Inside the nested FieldsClass,
        ''' TypOrganizacie.FieldsClass still resolves to the type because it is used in a type
        ''' position.
        ''' </summary>
        <DisplayName("Typ")>
        Public Property TypOrganizacie() As TypOrganizacie
            Get
                Return _TypOrganizacie
            End Get
            Set(ByVal value As TypOrganizacie)
                SetPropertyValue("TypOrganizacie", _TypOrganizacie, value)
            End Set
        End Property

        ''' <summary>
        ''' This property has no DisplayName attribute, unlike its neighbours, so any caption shown
        ''' for it comes from elsewhere.
        ''' </summary>
        Public Property Stav() As StavKontaktu
            Get
                Return _Stav
            End Get
            Set(ByVal value As StavKontaktu)
                SetPropertyValue("Stav", _Stav, value)
            End Set
        End Property

        <DisplayName("Zdroj")>
        Public Property ZdrojKontaktu() As ZdrojKontaktu
            Get
                Return _ZdrojKontaktu
            End Get
            Set(ByVal value As ZdrojKontaktu)
                SetPropertyValue("ZdrojKontaktu", _ZdrojKontaktu, value)
            End Set
        End Property

        <DisplayName("Dôležitosť")>
        Public Property Dolezitost() As DolezitostKontaktu
            Get
                Return _Dolezitost
            End Get
            Set(ByVal value As DolezitostKontaktu)
                SetPropertyValue("Dolezitost", _Dolezitost, value)
            End Set
        End Property

        ''' <summary>
        ''' Uzivatel is not a .NET Framework type, so this System qualifier resolves to a namespace
        ''' of the application, not to the framework's System namespace.
        ''' </summary>
        <DisplayName("Priradený")>
        Public Property Priradeny() As System.Uzivatel
            Get
                Return _Priradeny
            End Get
            Set(ByVal value As System.Uzivatel)
                SetPropertyValue("Priradeny", _Priradeny, value)
            End Set
        End Property

        ''' <summary>
        ''' A reference to another Organizacia. Fields.Partner returns this same FieldsClass, so
        ''' criteria can walk into the partner's own fields, such as Partner.Nazov.
        ''' </summary>
        Public Property Partner() As Organizacia
            Get
                Return _Partner
            End Get
            Set(ByVal value As Organizacia)
                SetPropertyValue("Partner", _Partner, value)
            End Set
        End Property

        ''' <summary>
        ''' Telefon, Mobil, Fax and Mail each hold one KomunikacneCislo reference and are stored
        ''' apart from the aggregated KomunikacnyZoznam collection declared further down.
        ''' </summary>
        <DisplayName("Telefón")>
        Public Property Telefon() As KomunikacneCislo
            Get
                Return _Telefon
            End Get
            Set(ByVal value As KomunikacneCislo)
                SetPropertyValue("Telefon", _Telefon, value)
            End Set
        End Property

        Public Property Mobil() As KomunikacneCislo
            Get
                Return _Mobil
            End Get
            Set(ByVal value As KomunikacneCislo)
                SetPropertyValue("Mobil", _Mobil, value)
            End Set
        End Property

        Public Property Fax() As KomunikacneCislo
            Get
                Return _Fax
            End Get
            Set(ByVal value As KomunikacneCislo)
                SetPropertyValue("Fax", _Fax, value)
            End Set
        End Property

        Public Property Mail() As KomunikacneCislo
            Get
                Return _Mail
            End Get
            Set(ByVal value As KomunikacneCislo)
                SetPropertyValue("Mail", _Mail, value)
            End Set
        End Property

        ''' <summary>
        ''' WebMeno and WebHeslo are short stored strings, limited to 15 and 10 characters, and
        ''' hidden from the default grid.
        ''' </summary>
        <Size(15)>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property WebMeno() As String
            Get
                Return _WebMeno
            End Get
            Set(ByVal value As String)
                SetPropertyValue("WebMeno", _WebMeno, value)
            End Set
        End Property

        <Size(10)>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property WebHeslo() As String
            Get
                Return _WebHeslo
            End Get
            Set(ByVal value As String)
                SetPropertyValue("WebHeslo", _WebHeslo, value)
            End Set
        End Property

        ''' <summary>
        ''' A stored flag. This class does not consult it in any of its checks or collections.
        ''' </summary>
        <DisplayName("Neplatný")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property Neplatny() As Boolean
            Get
                Return _Neplatny
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Neplatny", _Neplatny, value)
            End Set
        End Property

        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <DisplayName("Zákaz aktivácie")>
        Public Property ZakazanaAktivacia() As Boolean
            Get
                Return _ZakazanaAktivacia
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ZakazanaAktivacia", _ZakazanaAktivacia, value)
            End Set
        End Property

        ''' <summary>
        ''' ObratRocny, ObratMinRocny and ObratPredMinRocny are three independent stored decimals.
        ''' Nothing in this class derives one from another or shifts values between them.
        ''' </summary>
        <DisplayName("Obrat ročný")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property ObratRocny() As Decimal
            Get
                Return _ObratRocny
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("ObratRocny", _ObratRocny, value)
            End Set
        End Property
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <DisplayName("Obrat minuloročný")>
        Public Property ObratMinRocny() As Decimal
            Get
                Return _obratMinRocny
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("ObratMinRocny", _obratMinRocny, value)
            End Set
        End Property

        <DisplayName("Obrat predminuloročný")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property ObratPredMinRocny() As Decimal
            Get
                Return _obratPredMinRocny
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("ObratPredMinRocny", _obratPredMinRocny, value)
            End Set
        End Property

        ''' <summary>
        ''' A stored decimal that is set from outside. This class does not compute it.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <DisplayName("Pohľadávky po spl.")>
        Public Property PohladavkyPoSplatnosti() As Decimal
            Get
                Return _PohladavkyPoSplatnosti
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("PohladavkyPoSplatnosti", _PohladavkyPoSplatnosti, value)
            End Set
        End Property

        ''' <summary>
        ''' Size(-1) is XPO's unlimited size, so the column can hold text of any length. Reads and
        ''' writes go through PoznamkaData rather than SetPropertyValue, which is what allows the
        ''' delayed loading.
        ''' </summary>
        <Size(-1)>
        <DelayedAttribute("PoznamkaData")>
        <DisplayName("Poznámka")>
        Public Property Poznamka() As String
            Get
                Return PoznamkaData.Value
            End Get
            Set(ByVal value As String)
                PoznamkaData.Value = value
            End Set
        End Property

        ''' <summary>
        ''' PostovaAdresa and FakturacnaAdresa are single references, stored apart from the
        ''' aggregated Adresy collection. Nothing here requires them to be members of it.
        ''' </summary>
        <DisplayName("Pošt.adresa")>
        Public Property PostovaAdresa() As Adresa
            Get
                Return _PostovaAdresa
            End Get
            Set(ByVal value As Adresa)
                SetPropertyValue("PostovaAdresa", _PostovaAdresa, value)
            End Set
        End Property

        <DisplayName("Fakt.adresa")>
        Public Property FakturacnaAdresa() As Adresa
            Get
                Return _FakturacnaAdresa
            End Get
            Set(ByVal value As Adresa)
                SetPropertyValue("FakturacnaAdresa", _FakturacnaAdresa, value)
            End Set
        End Property

        <DisplayName("Organizačná jednotka")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property OrganizacnaJednotka() As OrganizacnaJednotka
            Get
                Return _OrganizacnaJednotka
            End Get
            Set(ByVal value As OrganizacnaJednotka)
                SetPropertyValue("OrganizacnaJednotka", _OrganizacnaJednotka, value)
            End Set
        End Property

        <DisplayName("Skupina partnerov")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property SkupinaPartnerov() As SkupinaPartnerov
            Get
                Return _SkupinaPartnerov
            End Get
            Set(ByVal value As SkupinaPartnerov)
                SetPropertyValue("SkupinaPartnerov", _SkupinaPartnerov, value)
            End Set
        End Property

        ''' <summary>
        ''' TypPartnera and PravnySubjekt are enum values. In the FieldsClass they are plain
        ''' operands, not nested field classes.
        ''' </summary>
        <DisplayName("Typ partnera")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property TypPartnera() As EnumTypPartnera
            Get
                Return _TypPartnera
            End Get
            Set(ByVal value As EnumTypPartnera)
                SetPropertyValue("TypPartnera", _TypPartnera, value)
            End Set
        End Property

        <DisplayName("Právny subjekt")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property PravnySubjekt() As EnumPravnySubjekt
            Get
                Return _PravnySubjekt
            End Get
            Set(ByVal value As EnumPravnySubjekt)
                SetPropertyValue("PravnySubjekt", _PravnySubjekt, value)
            End Set
        End Property


        ''' <summary>
        ''' DobaSplatnosti, Kredit, PrekrocenyODni and PrekrocenyKredit are plain stored numbers.
        ''' None of them is computed or checked in this class.
        ''' </summary>
        <DisplayName("Splatnosť FA")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property DobaSplatnosti() As Integer
            Get
                Return _dobaSplatnosti
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("DobaSplatnosti", _dobaSplatnosti, value)
            End Set
        End Property

        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property Kredit() As Decimal
            Get
                Return _kredit
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("Kredit", _kredit, value)
            End Set
        End Property

        <DisplayName("Prekročený o dni")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property PrekrocenyODni() As Integer
            Get
                Return _prekrocenyODni
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("PrekrocenyODni", _prekrocenyODni, value)
            End Set
        End Property

        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <DisplayName("Prekročený kredit")>
        Public Property PrekrocenyKredit() As Decimal
            Get
                Return _prekrocenyKredit
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("PrekrocenyKredit", _prekrocenyKredit, value)
            End Set
        End Property

        ''' <summary>
        ''' Aggregated makes XPO save and delete these children together with the organization. The
        ''' association name must equal the name on Opravnenie's reference back to this class, or
        ''' XPO cannot pair the two ends; the same holds for each association below.
        ''' </summary>
        <Association("Kontakt-Opravnenie", GetType(Opravnenie)), Aggregated()>
        Public ReadOnly Property Opravnenia() As XPCollectionSun
            Get
                Return GetCollection("Opravnenia")
            End Get
        End Property

        ''' <summary>
        ''' The collection is aggregated, so deleting the organization also deletes its Projekt
        ''' children.
        ''' </summary>
        <Association("Kontakt-Projekty", GetType(Projekt)), Aggregated()>
        Public ReadOnly Property Projekty() As XPCollectionSun
            Get
                Return GetCollection("Projekty")
            End Get
        End Property

        ''' <summary>
        ''' These are only the Uloha objects linked through Kontakt-Uloha. VsetkyUlohy selects by
        ''' Organizacia instead.
        ''' </summary>
        <Association("Kontakt-Uloha", GetType(Uloha)), Aggregated()>
        Public ReadOnly Property Ulohy() As XPCollectionSun
            Get
                Return GetCollection("Ulohy")
            End Get
        End Property

        ''' <summary>
        ''' These are the Aktivita objects linked through Organizacia-Aktivita, which is not
        ''' necessarily the same set that VsetkyAktivity selects.
        ''' </summary>
        <Association("Organizacia-Aktivita", GetType(Aktivita)), Aggregated()>
        Public ReadOnly Property Aktivity() As XPCollectionSun
            Get
                Return GetCollection("Aktivity")
            End Get
        End Property

        ''' <summary>
        ''' Not an association. Each read builds a new collection of every Aktivita whose
        ''' Organizacia reference holds this Oid, so repeated reads query again and return distinct
        ''' collection objects.
        ''' </summary>
        Public ReadOnly Property VsetkyAktivity() As XPCollectionSun
            Get
                Return New XPCollectionSun(Session, GetType(Aktivita), CriteriaOperator.Parse("Organizacia.Oid = ?", _Oid))
            End Get
        End Property

        ''' <summary>
        ''' Works like VsetkyAktivity but for Uloha: a fresh query on Organizacia.Oid on every read,
        ''' independent of the Ulohy association.
        ''' </summary>
        Public ReadOnly Property VsetkyUlohy() As XPCollectionSun
            Get
                Return New XPCollectionSun(Session, GetType(Uloha), CriteriaOperator.Parse("Organizacia.Oid = ?", _Oid))
            End Get
        End Property

        ''' <summary>
        ''' The count of this collection drives the Priloha alias above.
        ''' </summary>
        <Association("Kontakt-Prilohy", GetType(Priloha)), Aggregated()>
        Public ReadOnly Property Prilohy() As XPCollectionSun
            Get
                Return GetCollection("Prilohy")
            End Get
        End Property

        <Association("Kontakt-Poznamka", GetType(Poznamka)), Aggregated()>
        Public ReadOnly Property Poznamky() As XPCollectionSun
            Get
                Return GetCollection("Poznamky")
            End Get
        End Property

        ''' <summary>
        ''' Aggregated, so deleting the organization deletes its Osoba children.
        ''' </summary>
        <Association("Kontakt-Osoby", GetType(Osoba)), Aggregated()>
        Public ReadOnly Property Osoby() As XPCollectionSun
            Get
                Return GetCollection("Osoby")
            End Get
        End Property

        ''' <summary>
        ''' A plain reference. Nothing here requires the chosen Osoba to be one of Osoby.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        <DisplayName("Hl.osoba")>
        Public Property HlavnaOsoba() As Osoba
            Get
                Return _HlavnaOsoba
            End Get
            Set(ByVal value As Osoba)
                SetPropertyValue("HlavnaOsoba", _HlavnaOsoba, value)
            End Set
        End Property

        ''' <summary>
        ''' The association is named Kontakt-ESW, so EvidovanySW must use that exact string on its
        ''' reference back to this class.
        ''' </summary>
        <Association("Kontakt-ESW", GetType(EvidovanySW)), Aggregated()>
        Public ReadOnly Property Programy() As XPCollectionSun
            Get
                Return GetCollection("Programy")
            End Get
        End Property

        ''' <summary>
        ''' The association name Kontakt-Produkt differs from the property name, and Zariadenie must
        ''' use that exact string on its side.
        ''' </summary>
        <Association("Kontakt-Produkt", GetType(Zariadenie)), Aggregated()>
        Public ReadOnly Property Zariadenia() As XPCollectionSun
            Get
                Return GetCollection("Zariadenia")
            End Get
        End Property

        ''' <summary>
        ''' Aggregated numbers belonging to this organization, kept separate from the four single
        ''' references Telefon, Mobil, Fax and Mail.
        ''' </summary>
        <Association("Kontakt-Komunikacia", GetType(KomunikacneCislo)), Aggregated()>
        Public ReadOnly Property KomunikacnyZoznam() As XPCollectionSun
            Get
                Return GetCollection("KomunikacnyZoznam")
            End Get
        End Property

        <Association("Kontakt-Adresa", GetType(Adresa)), Aggregated()>
        Public ReadOnly Property Adresy() As XPCollectionSun
            Get
                Return GetCollection("Adresy")
            End Get
        End Property

        <Association("Kontakt-Prevadzka", GetType(Prevadzka)), Aggregated()>
        Public ReadOnly Property Prevadzky() As XPCollectionSun
            Get
                Return GetCollection("Prevadzky")
            End Get
        End Property

        ''' <summary>
        ''' HlavnyUcet below is a plain reference. Nothing here requires it to be one of these
        ''' accounts.
        ''' </summary>
        <Association("Kontakt-BankovyUcet", GetType(BankovyUcet)), Aggregated()>
        Public ReadOnly Property BankoveUcty() As XPCollectionSun
            Get
                Return GetCollection("BankoveUcty")
            End Get
        End Property

        <DisplayName("Hl.účet")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property HlavnyUcet() As BankovyUcet
            Get
                Return _HlavnyUcet
            End Get
            Set(ByVal value As BankovyUcet)
                SetPropertyValue("HlavnyUcet", _HlavnyUcet, value)
            End Set
        End Property

        ''' <summary>
        ''' Aktivacie and AktivovaneOrg both hold Aktivacia objects through two differently named
        ''' associations. This means Aktivacia needs two separate references to Organizacia, one for
        ''' each name.
        ''' </summary>
        <Association("Org-Aktivacie", GetType(CalvoBex.ObneDor.ESW.Aktivacia)), Aggregated()>
        Public ReadOnly Property Aktivacie() As XPCollectionSun
            Get
                Return GetCollection("Aktivacie")
            End Get
        End Property

        ''' <summary>
        ''' Paired through Deal-Aktivacie, so it holds different Aktivacia objects from Aktivacie,
        ''' even though the element type is the same.
        ''' </summary>
        <Association("Deal-Aktivacie", GetType(CalvoBex.ObneDor.ESW.Aktivacia)), Aggregated()>
        Public ReadOnly Property AktivovaneOrg() As XPCollectionSun
            Get
                Return GetCollection("AktivovaneOrg")
            End Get
        End Property

        ''' <summary>
        ''' A stored flag. This class does not read it; it only exposes it and lists it in the
        ''' FieldsClass.
        ''' </summary>
        <DisplayName("Zrušený v OASIS")>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property DeleteDodod() As Boolean
            Get
                Return _DeleteDodod
            End Get
            Set(value As Boolean)
                SetPropertyValue("DeleteDodod", _DeleteDodod, value)
            End Set
        End Property

        ''' <summary>
        ''' When True, OnSaving assigns a z_r1 code to a record that has none before it checks for
        ''' duplicates.
        ''' </summary>
        Public Property AktualizujDodod() As Boolean
            Get
                Return _AktualizujDodod
            End Get
            Set(value As Boolean)
                SetPropertyValue("AktualizujDodod", _AktualizujDodod, value)
            End Set
        End Property

        ''' <summary>
        ''' Runs before XPO writes the object. Either check can throw ChangeForbidden, which aborts
        ''' the save before MyBase.OnSaving is reached.
        ''' </summary>
        Protected Overrides Sub OnSaving()
            ' The code is generated first so that the uniqueness test that follows also covers the
            ' new value. For example, with AktualizujDodod True and z_r1 Nothing, the
            ' GetUniqueCode result is stored and then searched for among other records.
            If AktualizujDodod AndAlso String.IsNullOrEmpty(z_r1) Then z_r1 = GlobalData.GetUniqueCode()
            ' The check is skipped for an empty code, so any number of records may leave z_r1
            ' empty. It is also skipped for a deleted object, so a record that already clashes can
            ' still be removed.
            If Not String.IsNullOrEmpty(z_r1) And Not IsDeleted Then
                ' The query runs in a new unit of work rather than in this object's Session. The
                ' [Oid] <> ? term excludes this record, so re-saving it with the same code does
                ' not match itself.
                With New XPCollectionSun(New UnitOfWorkSun, GetType(Organizacia), CriteriaOperator.Parse("[Oid] <> ?  AND [z_r1] = ?", _Oid, z_r1))
                    ' Any match at all is a conflict. Only the first match, .Object(0), is named
                    ' in the message.
                    If .Count <> 0 Then
                        Dim d As Organizacia = .Object(0)
                        ' For example, a stored record with z_r1 K1, ID A and name X, followed by
                        ' a new record with K1, ID B and name Y, gives Count 1, and the message
                        ' lists K1, B, Y, A and X in that order.
                        Throw New ChangeForbidden(Me.This, String.Format("Duplicitný údaj Z_R1: {0} (Nové Id: {1}, Organizácia: {2}, Existujúce Id: {3}, Organizácia: {4})", z_r1, IdOrganizacie, Nazov, d.IdOrganizacie, d.Nazov))
                    End If
                End With
            End If
            ' The IdOrganizacie uniqueness check runs only when GlobalData.ObneDorDat is False and
            ' the object is not being deleted. Unlike the z_r1 check, it does not skip empty
            ' values. Because the field starts as "", two records that both keep the empty ID
            ' count as duplicates, and the second one fails to save.
            If Not GlobalData.ObneDorDat And Not IsDeleted Then
                ' Using disposes this collection when the check ends, whether or not it throws.
                Using d As XPCollectionSun = New XPCollectionSun(New UnitOfWorkSun, GetType(Organizacia), CriteriaOperator.Parse("[Oid] <> ?  AND [IdOrganizacie] = ?", _Oid, IdOrganizacie))
                    If d.Count <> 0 Then
                        ' Only the first conflicting record supplies the existing name in the
                        ' message.
                        Dim fa As Organizacia = d.Object(0)
                        Throw New ChangeForbidden(Me.This, String.Format("Duplicitný údaj IdOrganizacie: {0} (Nová Organizácia: {1}, Existujúca Organizácia: {2})", IdOrganizacie, Nazov, fa.Nazov))
                    End If
                End Using
            End If
            ' Reached only when neither check threw, so the base save logic always runs last.
            MyBase.OnSaving()
        End Sub

        Protected Overrides Sub OnSaved()
            ' The base handler runs before the export call, so the export receives the object once
            ' its save has completed.
            MyBase.OnSaved()
            GlobalData.TryExportDodod(Me.This)
        End Sub

        Protected Overrides Sub OnDeleted()
            ' The deletion export is requested before the base OnDeleted handler runs.
            GlobalData.TryExportDododDelete(Me.This)
            MyBase.OnDeleted()
        End Sub

        Public Overrides ReadOnly Property LogString As String
            Get
                ' Tests only for Nothing. For a new record the default "" passes, and with Nazov
                ' Firma the result is ", Firma".
                If Not IdOrganizacie Is Nothing Then
                    ' Only the ID is trimmed. With ID " A12 " and Nazov Firma the result is "A12,
                    ' Firma", and Nazov is added unchanged.
                    Return String.Concat(IdOrganizacie.Trim, ", ", Nazov)
                Else
                    Return ""
                End If
            End Get
        End Property

        ''' <summary>
        ''' The backing field _web is declared after this property. As a Dim at class level it is
        ''' Private.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property Web() As String
            Get
                Return _web
            End Get
            Set(value As String)
                SetPropertyValue("Web", _web, value)
            End Set
        End Property
        Dim _web As String

        ''' <summary>
        ''' A stored Boolean with its own backing field _oasis. It is not linked in code to z_r1,
        ''' even though that field's caption mentions OASIS.
        ''' </summary>
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Property Oasis() As Boolean
            Get
                Return _oasis
            End Get
            Set(value As Boolean)
                SetPropertyValue("Oasis", _oasis, value)
            End Set
        End Property

        ''' <summary>
        ''' Called with one property name at a time. Only IdOrganizacie and ICO can receive an error
        ''' here; any other name leaves info unchanged.
        ''' </summary>
        Protected Overrides Sub GetPropertyError(propertyName As String, info As DevExpress.XtraEditors.DXErrorProvider.ErrorInfo)
            Select Case propertyName
                Case "IdOrganizacie"
                    ' Reported as Critical when the value is Nothing or "". Duplicates, which the
                    ' message mentions, are not tested here but only when saving, in OnSaving.
                    If String.IsNullOrEmpty(IdOrganizacie) Then
                        SetErrorInfo(info, "IdOrganizacie musí byť zadané a nesmie byť duplicitné", DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
                    End If
                Case "ICO"
                    ' Only a Warning, so the editor flags a missing ICO at a lower level than the
                    ' Critical one used for IdOrganizacie.
                    If String.IsNullOrEmpty(ICO) Then
                        SetErrorInfo(info, "IČO by malo byť zadané", DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning)
                    End If
            End Select

        End Sub

        Public ReadOnly Property Mailingy() As XPCollectionSun
            Get
                ' Built fresh on each read. It holds the MailZoznam items reached through
                ' MailKontakt.Kontakt whose Oid equals this one.
                Dim coll As New XPCollectionSun(Session, GetType(MailZoznam), CriteriaOperator.Parse("MailKontakt.Kontakt.Oid = ?", _Oid))
                Return coll
            End Get
        End Property

#End Region

#Region "Fields class"

        ''' <summary>
        ''' Created on first use of Fields and reused for every later call.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides the base class's Fields, so Organizacia.Fields returns this richer
        ''' FieldsClass, while the base type's Fields still returns its own.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If Object.ReferenceEquals(_Fields, Nothing) Then
                    _Fields = New FieldsClass()
                End If
                Return _Fields
            End Get
        End Property

        ''' <summary>
        ''' Typed criteria helpers. Each member returns an operand or a nested field class for one
        ''' property path, for example Organizacia.Fields.Nazov, or Fields.Partner.Nazov for the
        ''' partner's name.
        ''' </summary>
        Public Class FieldsClass
            Inherits XPObjectObneDor.FieldsClass

            ''' <summary>
            ''' The parameterless form produces root-level paths; the shared Fields instance is
            ''' created this way.
            ''' </summary>
            Public Sub New()
            End Sub
            ''' <summary>
            ''' Takes the path of a referencing member, as when another FieldsClass builds one of
            ''' these for a reference to Organizacia, so the names produced here are prefixed by
            ''' that path.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property Oid As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oid"))
                End Get
            End Property
            ''' <summary>
            ''' Priloha can be used in criteria because of its PersistentAlias, even though it has
            ''' no column of its own.
            ''' </summary>
            Public ReadOnly Property Priloha As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Priloha"))
                End Get
            End Property
            Public ReadOnly Property z_r1 As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("z_r1"))
                End Get
            End Property
            Public ReadOnly Property EswID As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("EswID"))
                End Get
            End Property
            Public ReadOnly Property Nazov As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Nazov"))
                End Get
            End Property
            Public ReadOnly Property Popis As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Popis"))
                End Get
            End Property
            Public ReadOnly Property IdOrganizacie As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("IdOrganizacie"))
                End Get
            End Property
            Public ReadOnly Property SkratenyNazov As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("SkratenyNazov"))
                End Get
            End Property
            Public ReadOnly Property ICO As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("ICO"))
                End Get
            End Property
            Public ReadOnly Property RegCis As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("RegCis"))
                End Get
            End Property
            ''' <summary>
            ''' Reference members return the referenced type's FieldsClass built with this member's
            ''' nested name, so further members extend the path, for example Kategoria1 followed by
            ''' one of its fields.
            ''' </summary>
            Public ReadOnly Property Kategoria1 As KategoriaKontaktu1.FieldsClass
                Get
                    Return New KategoriaKontaktu1.FieldsClass(GetNestedName("Kategoria1"))
                End Get
            End Property
            Public ReadOnly Property Kategoria2 As KategoriaKontaktu2.FieldsClass
                Get
                    Return New KategoriaKontaktu2.FieldsClass(GetNestedName("Kategoria2"))
                End Get
            End Property
            Public ReadOnly Property Kategoria3 As KategoriaKontaktu3.FieldsClass
                Get
                    Return New KategoriaKontaktu3.FieldsClass(GetNestedName("Kategoria3"))
                End Get
            End Property
            Public ReadOnly Property TypOrganizacie As TypOrganizacie.FieldsClass
                Get
                    Return New TypOrganizacie.FieldsClass(GetNestedName("TypOrganizacie"))
                End Get
            End Property
            Public ReadOnly Property Stav As StavKontaktu.FieldsClass
                Get
                    Return New StavKontaktu.FieldsClass(GetNestedName("Stav"))
                End Get
            End Property
            Public ReadOnly Property ZdrojKontaktu As ZdrojKontaktu.FieldsClass
                Get
                    Return New ZdrojKontaktu.FieldsClass(GetNestedName("ZdrojKontaktu"))
                End Get
            End Property
            Public ReadOnly Property Dolezitost As DolezitostKontaktu.FieldsClass
                Get
                    Return New DolezitostKontaktu.FieldsClass(GetNestedName("Dolezitost"))
                End Get
            End Property
            Public ReadOnly Property Priradeny As System.Uzivatel.FieldsClass
                Get
                    Return New System.Uzivatel.FieldsClass(GetNestedName("Priradeny"))
                End Get
            End Property
            ''' <summary>
            ''' Returns this same FieldsClass type, so paths can chain through Partner more than
            ''' once, as in Partner.Partner.Nazov.
            ''' </summary>
            Public ReadOnly Property Partner As Organizacia.FieldsClass
                Get
                    Return New Organizacia.FieldsClass(GetNestedName("Partner"))
                End Get
            End Property
            ''' <summary>
            ''' Telefon, Mobil, Fax and Mail return only the base XPObjectObneDor.FieldsClass, so
            ''' only base-class members can be reached beneath them.
            ''' </summary>
            Public ReadOnly Property Telefon As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("Telefon"))
                End Get
            End Property
            Public ReadOnly Property Mobil As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("Mobil"))
                End Get
            End Property
            Public ReadOnly Property Fax As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("Fax"))
                End Get
            End Property
            Public ReadOnly Property Mail As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("Mail"))
                End Get
            End Property
            Public ReadOnly Property WebMeno As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("WebMeno"))
                End Get
            End Property
            Public ReadOnly Property WebHeslo As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("WebHeslo"))
                End Get
            End Property
            Public ReadOnly Property Neplatny As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Neplatny"))
                End Get
            End Property
            Public ReadOnly Property ZakazanaAktivacia As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("ZakazanaAktivacia"))
                End Get
            End Property
            Public ReadOnly Property ObratRocny As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("ObratRocny"))
                End Get
            End Property
            Public ReadOnly Property ObratMinRocny As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("ObratMinRocny"))
                End Get
            End Property
            Public ReadOnly Property ObratPredMinRocny As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("ObratPredMinRocny"))
                End Get
            End Property

            Public ReadOnly Property PohladavkyPoSplatnosti As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("PohladavkyPoSplatnosti"))
                End Get
            End Property
            ''' <summary>
            ''' The operand names Poznamka by its property name; the delayed loading affects only
            ''' how the value is read on an object.
            ''' </summary>
            Public ReadOnly Property Poznamka As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Poznamka"))
                End Get
            End Property
            Public ReadOnly Property PostovaAdresa As Adresa.FieldsClass
                Get
                    Return New Adresa.FieldsClass(GetNestedName("PostovaAdresa"))
                End Get
            End Property
            Public ReadOnly Property FakturacnaAdresa As Adresa.FieldsClass
                Get
                    Return New Adresa.FieldsClass(GetNestedName("FakturacnaAdresa"))
                End Get
            End Property
            Public ReadOnly Property OrganizacnaJednotka As OrganizacnaJednotka.FieldsClass
                Get
                    Return New OrganizacnaJednotka.FieldsClass(GetNestedName("OrganizacnaJednotka"))
                End Get
            End Property
            Public ReadOnly Property SkupinaPartnerov As SkupinaPartnerov.FieldsClass
                Get
                    Return New SkupinaPartnerov.FieldsClass(GetNestedName("SkupinaPartnerov"))
                End Get
            End Property
            Public ReadOnly Property TypPartnera As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("TypPartnera"))
                End Get
            End Property
            Public ReadOnly Property PravnySubjekt As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("PravnySubjekt"))
                End Get
            End Property
            ''' <summary>
            ''' Collection members are plain operands. They name the collection and can serve as its
            ''' part in aggregate criteria such as a count.
            ''' </summary>
            Public ReadOnly Property Opravnenia As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Opravnenia"))
                End Get
            End Property
            Public ReadOnly Property Projekty As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Projekty"))
                End Get
            End Property
            Public ReadOnly Property Ulohy As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Ulohy"))
                End Get
            End Property
            Public ReadOnly Property Aktivity As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Aktivity"))
                End Get
            End Property
            Public ReadOnly Property VsetkyAktivity As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("VsetkyAktivity"))
                End Get
            End Property
            Public ReadOnly Property VsetkyUlohy As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("VsetkyUlohy"))
                End Get
            End Property
            Public ReadOnly Property Prilohy As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Prilohy"))
                End Get
            End Property
            Public ReadOnly Property Poznamky As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Poznamky"))
                End Get
            End Property
            Public ReadOnly Property Osoby As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Osoby"))
                End Get
            End Property
            ''' <summary>
            ''' Like the communication references, HlavnaOsoba returns the base
            ''' XPObjectObneDor.FieldsClass, not an Osoba-specific one.
            ''' </summary>
            Public ReadOnly Property HlavnaOsoba As XPObjectObneDor.FieldsClass
                Get
                    Return New XPObjectObneDor.FieldsClass(GetNestedName("HlavnaOsoba"))
                End Get
            End Property
            Public ReadOnly Property Programy As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Programy"))
                End Get
            End Property
            Public ReadOnly Property Zariadenia As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Zariadenia"))
                End Get
            End Property
            Public ReadOnly Property KomunikacnyZoznam As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("KomunikacnyZoznam"))
                End Get
            End Property
            Public ReadOnly Property Adresy As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Adresy"))
                End Get
            End Property
            Public ReadOnly Property Prevadzky As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Prevadzky"))
                End Get
            End Property
            Public ReadOnly Property BankoveUcty As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("BankoveUcty"))
                End Get
            End Property
            ''' <summary>
            ''' Unlike HlavnaOsoba, this returns BankovyUcet's own FieldsClass, so that type's
            ''' members can be reached beneath it.
            ''' </summary>
            Public ReadOnly Property HlavnyUcet As BankovyUcet.FieldsClass
                Get
                    Return New BankovyUcet.FieldsClass(GetNestedName("HlavnyUcet"))
                End Get
            End Property
            Public ReadOnly Property Aktivacie As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Aktivacie"))
                End Get
            End Property
            Public ReadOnly Property AktivovaneOrg As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("AktivovaneOrg"))
                End Get
            End Property
            Public ReadOnly Property DeleteDodod As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("DeleteDodod"))
                End Get
            End Property
            Public ReadOnly Property AktualizujDodod As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("AktualizujDodod"))
                End Get
            End Property
            ''' <summary>
            ''' Refers to the public field that is declared NonPersistent near the top of the class.
            ''' </summary>
            Public ReadOnly Property NeaktualizovatDodod As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("NeaktualizovatDodod"))
                End Get
            End Property
            Public ReadOnly Property LogString As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("LogString"))
                End Get
            End Property
            Public ReadOnly Property Web As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Web"))
                End Get
            End Property
            Public ReadOnly Property Oasis As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Oasis"))
                End Get
            End Property
            ''' <summary>
            ''' Mailingy is built from a query in code, as are VsetkyAktivity and VsetkyUlohy, whose
            ''' operands appear above.
            ''' </summary>
            Public ReadOnly Property Mailingy As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName("Mailingy"))
                End Get
            End Property
        End Class
#End Region

    End Class


End Namespace

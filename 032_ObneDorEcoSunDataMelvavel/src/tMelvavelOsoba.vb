' Defines a stored person record that extends tOsoba with church-register data: sacrament,
' membership and death dates and places, parents and spouse, faith, employment and payment flags,
' plus ten child collections. Through the MapInheritance attribute its fields are kept in the
' parent type's table. When the object is saved, OnSaving calls setRodica to keep the
' tMelvavelDeti parent links in step with Otec and Matka, and it may fill in a missing parent from
' the other parent's Manzel. The NastvujemOtca and NastvujemMatku flags let one save skip that
' step. When the object is deleted, OnDeleting removes the records in the child collections before
' the base deletion runs.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
<MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable)> _
<Aplikacia(30)> Public Class tMelvavelOsoba
    Inherits tOsoba


    ''' <summary>
    ''' MyBase.New must stay the first statement, so the object is tied to its session before the
    ''' validator below is created and bound.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Each new instance registers its own tMelvavelOsobaValidator globally and binds it to this
        ' object.
        Dim val As ValidatorBase = ValidatorGlobal.PridajValidator(New tMelvavelOsobaValidator(oAplikaciaData))
        Me.InitValidator(val)
    End Sub

#Region "key"
    Private _menilSomUdaje As Boolean
    ''' <summary>
    ''' Stored flag. Like every setter in this class, it goes through SetPropertyValue, which stores
    ''' the new value and raises XPO's change notification, so the object is marked modified and
    ''' written by its unit of work.
    ''' </summary>
    Public Property MenilSomUdaje As Boolean
        Get
            Return _menilSomUdaje
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("MenilSomUdaje", _menilSomUdaje, value)
        End Set
    End Property


#End Region
#Region "collections"
    ''' <summary>
    ''' Each collection property gets its contents from GetCollection, and the string passed must
    ''' equal the property name; renaming a property without updating that string breaks the lookup.
    ''' The Association name pairs the collection with the matching reference on
    ''' tMelvavelSumareOsob, and Aggregated marks the children as parts of this person.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "SumareOsob", "Sumare osoby")>
    <Association("Osoba-SumareOsob", GetType(tMelvavelSumareOsob)), Aggregated()>
    Public ReadOnly Property SumareOsob() As XPCollectionSun
        Get
            Return CType(GetCollection("SumareOsob"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Platby", "Platby")>
    <Association("Osoba-Platba", GetType(tMelvavelPlatba)), Aggregated()>
    Public ReadOnly Property Platby() As XPCollectionSun
        Get
            Return CType(GetCollection("Platby"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Sobase", "Sobáše")>
    <Association("Osoba-Sobase", GetType(tMelvavelSobase)), Aggregated()>
    Public ReadOnly Property Sobase() As XPCollectionSun
        Get
            Return CType(GetCollection("Sobase"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' This collection uses the Rodic-Dieta association. setRodica adds each new link to the
    ''' parent's Deti, so this collection holds links in which this person is the parent, not links
    ''' that name it as the child.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Deti", "Deti")>
    <Association("Rodic-Dieta", GetType(tMelvavelDeti)), Aggregated()>
    Public ReadOnly Property Deti() As XPCollectionSun
        Get
            Return CType(GetCollection("Deti"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' OnDeleting walks this collection with elements typed as tMelvavelKazualia rather than
    ''' tMelvavelKrst, so every element must be convertible to that type.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Krsty", "Krsty")>
    <Association("Osoba-Krst", GetType(tMelvavelKrst)), Aggregated()>
    Public ReadOnly Property Krsty() As XPCollectionSun
        Get
            Return CType(GetCollection("Krsty"), XPCollectionSun)
        End Get
    End Property
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Konfirmacie", "Konfirmácie")>
    <Association("Osoba-Konfirmacia", GetType(tMelvavelKonfirmacia)), Aggregated()>
    Public ReadOnly Property Konfirmacie() As XPCollectionSun
        Get
            Return CType(GetCollection("Konfirmacie"), XPCollectionSun)
        End Get
    End Property
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Pohreby", "Pohreby")>
    <Association("Osoba-Pohreb", GetType(tMelvavelPohreb)), Aggregated()>
    Public ReadOnly Property Pohreby() As XPCollectionSun
        Get
            Return CType(GetCollection("Pohreby"), XPCollectionSun)
        End Get
    End Property
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Prihlaseny", "Prihlásený")>
    <Association("Osoba-Prihlaseny", GetType(tMelvavelPrihlaseny)), Aggregated()>
    Public ReadOnly Property Prihlaseny() As XPCollectionSun
        Get
            Return CType(GetCollection("Prihlaseny"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Odhlaseny", "Odhlásený")>
    <Association("Osoba-Odhlaseny", GetType(tMelvavelOdhlaseny)), Aggregated()>
    Public ReadOnly Property Odhlaseny() As XPCollectionSun
        Get
            Return CType(GetCollection("Odhlaseny"), XPCollectionSun)
        End Get
    End Property
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Vstupeny", "Vstúpený")>
    <Association("Osoba-Vstupeny", GetType(tMelvavelVstupeny)), Aggregated()>
    Public ReadOnly Property Vstupeny() As XPCollectionSun
        Get
            Return CType(GetCollection("Vstupeny"), XPCollectionSun)
        End Get
    End Property
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Vystupeny", "Vystúpený")>
    <Association("Osoba-Vystupeny", GetType(tMelvavelVystupeny)), Aggregated()>
    Public ReadOnly Property Vystupeny() As XPCollectionSun
        Get
            Return CType(GetCollection("Vystupeny"), XPCollectionSun)
        End Get
    End Property
#End Region

    Private _zosnuly As Boolean
    <DXDisplayName(GetType(tMelvavelInfoOsoba), "EcoSunDataRes", "Zosnuly", "Zosnulý")>
    Public Property Zosnuly As Boolean
        Get
            Return _zosnuly
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Zosnuly", _zosnuly, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so a date that was never entered holds the default Date value rather
    ''' than Nothing. Code that checks for a missing date has to compare against that default.
    ''' </summary>
    Private _datumKrstu As Date
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DatumKrstu", "Dátum krstu")>
    Public Property DatumKrstu As Date
        Get
            Return _datumKrstu
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumKrstu", _datumKrstu, value)
        End Set
    End Property

    Private _MiestoKrstu As tObce
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "MiestoKrstu", "Mesto krstu")>
    Public Property MiestoKrstu As tObce
        Get
            Return _MiestoKrstu
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue("MiestoKrstu", _MiestoKrstu, value)
        End Set
    End Property

    ''' <summary>
    ''' This references another person record of the same type. Nothing in this class limits it to
    ''' persons whose TypOsoby is Kňaz.
    ''' </summary>
    Private _KnazKrstu As tMelvavelOsoba
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "KnazKrstu", "Kňaz pri krste")>
    Public Property KnazKrstu As tMelvavelOsoba
        Get
            Return _KnazKrstu
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue("KnazKrstu", _KnazKrstu, value)
        End Set
    End Property

    ''' <summary>
    ''' The value is stored as the enum's underlying number.
    ''' </summary>
    Private _StavOsoby As EnumStavOsoby
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "StavOsoby", "Stav osoby")>
    Public Property StavOsoby As EnumStavOsoby
        Get
            Return _StavOsoby
        End Get
        Set(ByVal value As EnumStavOsoby)
            SetPropertyValue("StavOsoby", _StavOsoby, value)
        End Set
    End Property

    Private _datumKonfirmacie As Date
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DatumKonfirmacie", "Dátum konfirmácie")>
    Public Property DatumKonfirmacie As Date
        Get
            Return _datumKonfirmacie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumKonfirmacie", _datumKonfirmacie, value)
        End Set
    End Property

    Private _MiestoKonfirmacie As tObce
    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "MiestoKonfirmacie", "Mesto Konfirmácie")>
    Public Property MiestoKonfirmacie As tObce
        Get
            Return _MiestoKonfirmacie
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue("MiestoKonfirmacie", _MiestoKonfirmacie, value)
        End Set
    End Property

    Private _KnazKonfirmacie As tMelvavelOsoba
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "KnazKonfirmacie", "Kňaz pri konfirmácii")>
    Public Property KnazKonfirmacie As tMelvavelOsoba
        Get
            Return _KnazKonfirmacie
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue("KnazKonfirmacie", _KnazKonfirmacie, value)
        End Set
    End Property

    Private _DatumUmrtia As Date
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DatumUmrtia", "Dátum úmrtia")>
    Public Property DatumUmrtia As Date
        Get
            Return _DatumUmrtia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumUmrtia", _DatumUmrtia, value)
        End Set
    End Property

    Private _DatumPohrebu As Date
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DatumPohrebu", "Dátum pohrebu")>
    Public Property DatumPohrebu As Date
        Get
            Return _DatumPohrebu
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumPohrebu", _DatumPohrebu, value)
        End Set
    End Property

    Private _MiestoPohrebu As tObce
    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "MiestoPohrebu", "Mesto pohrebu")>
    Public Property MiestoPohrebu As tObce
        Get
            Return _MiestoPohrebu
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue("MiestoPohrebu", _MiestoPohrebu, value)
        End Set
    End Property

    Private _DatumPrihlasenia As Date
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DatumPrihlasenia", "Dátum prihlásenia")>
    Public Property DatumPrihlasenia As Date
        Get
            Return _DatumPrihlasenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumPrihlasenia", _DatumPrihlasenia, value)
        End Set
    End Property

    Private _DatumOdhlasenia As Date
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DatumOdhlasenia", "Dátum odhlásenia")>
    Public Property DatumOdhlasenia As Date
        Get
            Return _DatumOdhlasenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumOdhlasenia", _DatumOdhlasenia, value)
        End Set
    End Property


    Private _DatumVystupenia As Date
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DatumVystupenia", "Dátum vystúpenia")>
    Public Property DatumVystupenia As Date
        Get
            Return _DatumVystupenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumVystupenia", _DatumVystupenia, value)
        End Set
    End Property

    Private _DatumVstupenia As Date
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DatumVstupenia", "Dátum vstúpenia")>
    Public Property DatumVstupenia As Date
        Get
            Return _DatumVstupenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumVstupenia", _DatumVstupenia, value)
        End Set
    End Property

    Private _DatumSobasu As Date
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DatumSobasu", "Dátum sobášu")>
    Public Property DatumSobasu As Date
        Get
            Return _DatumSobasu
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumSobasu", _DatumSobasu, value)
        End Set
    End Property

    Private _datumZavedenia As Date
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "DatumZavedenia", "Dátum zavedenia")>
    Public Property DatumZavedenia As Date
        Get
            Return _datumZavedenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumZavedenia", _datumZavedenia, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving resets this to an empty string whenever ClenCirkvi is False, so a number entered
    ''' for a non-member is lost on save.
    ''' </summary>
    Private _eVidCislo As String
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "EVidCislo", "Evidenčné číslo")>
    Public Property EVidCislo As String
        Get
            Return _eVidCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("EVidCislo", _eVidCislo, value)
        End Set
    End Property


    ''' <summary>
    ''' The value converter turns the Color into a form the data store can hold. The property itself
    ''' exposes a plain System.Drawing.Color.
    ''' </summary>
    Private _farba As System.Drawing.Color
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Farba", "Farba")>
    <ValueConverter(GetType(ColorValueConverter))>
    Public Property Farba As System.Drawing.Color
        Get
            Return _farba
        End Get
        Set(ByVal value As System.Drawing.Color)
            SetPropertyValue("Farba", _farba, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(40) limits the stored column to 40 characters.
    ''' </summary>
    Private _Meno2 As String
    <ShowInGridAttribute(InGrid.Zobraz)>
    <Size(40)> <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Meno2", "Meno2")>
    Public Property Meno2 As String
        Get
            Return _Meno2
        End Get

        Set(ByVal value As String)
            SetPropertyValue("Meno2", _Meno2, value)
        End Set
    End Property


    Private _miestoNarodenia As tObce
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "MiestoNarodenia", "Miesto narodenia")>
    Public Property MiestoNarodenia As tObce
        Get
            Return _miestoNarodenia
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue("MiestoNarodenia", _miestoNarodenia, value)
        End Set
    End Property

    ''' <summary>
    ''' This uses the typed SetPropertyValue overload; it behaves like the untyped calls elsewhere
    ''' in the class.
    ''' </summary>
    Private _rodinnyStav As tRodinnyStav
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "RodinnyStav", "Rodinný stav")>
    Public Property RodinnyStav As tRodinnyStav
        Get
            Return _rodinnyStav
        End Get
        Set(ByVal value As tRodinnyStav)
            SetPropertyValue(Of tRodinnyStav)("RodinnyStav", _rodinnyStav, value)
        End Set
    End Property

    ''' <summary>
    ''' These fields are not stored. Each is a one-shot switch read by OnSaving: while it is True,
    ''' the next save skips syncing that parent's tMelvavelDeti link and then resets the flag to
    ''' False. setRodica sets the same-named flags on the link object it touches.
    ''' </summary>
    <NonPersistent()> Public NastvujemOtca As Boolean = False
    <NonPersistent()> Public NastvujemMatku As Boolean = False


    ''' <summary>
    ''' Assigning Otec does not change any link by itself; the tMelvavelDeti record follows on the
    ''' next save through OnSaving.
    ''' </summary>
    Private _Otec As tMelvavelOsoba
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Otec", "Otec")>
    Public Property Otec As tMelvavelOsoba
        Get
            Return _Otec
        End Get
        Set(value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("Otec", _Otec, value)
        End Set
    End Property

    Private _Matka As tMelvavelOsoba
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Matka", "Matka")>
    Public Property Matka As tMelvavelOsoba
        Get
            Return _Matka
        End Get
        Set(value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("Matka", _Matka, value)
        End Set
    End Property
    ''' <summary>
    ''' OnSaving reads a parent's Manzel to fill in this person's missing other parent, so this
    ''' reference also affects saves of this person's children.
    ''' </summary>
    Private _Manzel As tMelvavelOsoba
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Manzel", "Manžel")>
    Public Property Manzel As tMelvavelOsoba
        Get
            Return _Manzel
        End Get
        Set(value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("Manzel", _Manzel, value)
        End Set
    End Property

    Private _clenCirkvi As Boolean
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "ClenCirkvi", "Člen cirkvi")>
    Public Property ClenCirkvi As Boolean
        Get
            Return _clenCirkvi
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ClenCirkvi", _clenCirkvi, value)
        End Set
    End Property
    ''' <summary>
    ''' Shared fields belong to the type, not to any record, so a value assigned here is seen by
    ''' every tMelvavelOsoba instance. They are never part of a saved row.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As System.Type
    <NonPersistent()> Public Shared GridForm As System.Type
    <NonPersistent()> Public Shared Platnost As Object

    ''' <summary>
    ''' When True, OnSaving does not copy Otec.Manzel into an empty Matka.
    ''' </summary>
    Private _MatkaNeznama As Boolean
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "MatkaNeznama", "Matka neznáma")>
    Public Property MatkaNeznama As Boolean
        Get
            Return _MatkaNeznama
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("MatkaNeznama", _MatkaNeznama, value)
        End Set
    End Property

    ''' <summary>
    ''' When True, OnSaving does not copy Matka.Manzel into an empty Otec and does not create that
    ''' father link.
    ''' </summary>
    Private _OtecNeznamy As Boolean
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "OtecNeznamy", "Otec neznámy")>
    Public Property OtecNeznamy As Boolean
        Get
            Return _OtecNeznamy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("OtecNeznamy", _OtecNeznamy, value)
        End Set
    End Property

    Private _CirkZbor As tCirkevnyZbor
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "CirkZbor", "Cirk. zbor")>
    Public Property CirkZbor As tCirkevnyZbor
        Get
            Return _CirkZbor
        End Get
        Set(ByVal value As tCirkevnyZbor)
            SetPropertyValue("CirkZbor", _CirkZbor, value)
        End Set
    End Property


    Private _Zamestnanie As tSKISCO08
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Zamestnanie", "Zamestnanie")>
    Public Property Zamestnanie As tSKISCO08
        Get
            Return _Zamestnanie
        End Get
        Set(ByVal value As tSKISCO08)
            SetPropertyValue("Zamestnanie", _Zamestnanie, value)
        End Set
    End Property
    Private _VierovyznaniePovod As tVierovyznanie
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "VierovyznaniePovod", "Pôvodné vierovyznanie")>
    Public Property VierovyznaniePovod As tVierovyznanie
        Get
            Return _VierovyznaniePovod
        End Get
        Set(ByVal value As tVierovyznanie)
            SetPropertyValue(Of tVierovyznanie)("VierovyznaniePovod", _VierovyznaniePovod, value)
        End Set
    End Property
    Private _Vierovyznanie As tVierovyznanie
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Vierovyznanie", "Vierovyznanie")>
    Public Property Vierovyznanie As tVierovyznanie
        Get
            Return _Vierovyznanie
        End Get
        Set(ByVal value As tVierovyznanie)
            SetPropertyValue(Of tVierovyznanie)("Vierovyznanie", _Vierovyznanie, value)
        End Set
    End Property

    Private _ZamestnavatelX As tZamestnavatelia
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "ZamestnavatelX", "Zamestnávateľ")>
    Public Property ZamestnavatelX As tZamestnavatelia
        Get
            Return _ZamestnavatelX
        End Get
        Set(ByVal value As tZamestnavatelia)
            SetPropertyValue(Of tZamestnavatelia)("ZamestnavatelX", _ZamestnavatelX, value)
        End Set
    End Property

    ''' <summary>
    ''' The members have the values 0, 1 and 2 in declaration order, and TypOsoby is stored by that
    ''' number, so reordering or inserting members changes the meaning of values already stored.
    ''' </summary>
    Public Enum EnumKnaz
        Nekňaz
        Kňaz
        Zamestnanec
    End Enum
    Private _TypOsoby As tMelvavelOsoba.EnumKnaz
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "TypOsoby", "Kňaz / Nekňaz ")>
    <ShowInGridAttribute(InGrid.Zobraz)>
    Public Property TypOsoby As tMelvavelOsoba.EnumKnaz
        Get
            Return _TypOsoby
        End Get
        Set(value As tMelvavelOsoba.EnumKnaz)
            SetPropertyValue(Of tMelvavelOsoba.EnumKnaz)("TypOsoby", _TypOsoby, value)
        End Set
    End Property
    ''' <summary>
    ''' The property reads and writes this field unchanged; no negation happens between
    ''' _zaplatilCrikevnyPoplatok and NezaplatilCrikevnyPoplatok.
    ''' </summary>
    Private _zaplatilCrikevnyPoplatok As Boolean
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "NezaplatilCrikevnyPoplatok", "Nezaplatil cirkevny poplatok")>
    Public Property NezaplatilCrikevnyPoplatok As Boolean
        Get
            Return _zaplatilCrikevnyPoplatok
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NezaplatilCrikevnyPoplatok", _zaplatilCrikevnyPoplatok, value)
        End Set
    End Property
    Private _zaplatilMilodar As Boolean
    ''' <summary>
    ''' NezaplatilZbierku follows the same pattern as the property above: it returns and stores
    ''' _zaplatilZbierku directly.
    ''' </summary>
    Private _zaplatilZbierku As Boolean
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "NezaplatilZbierku", "Nezaplatil zbierku")>
    Public Property NezaplatilZbierku As Boolean
        Get
            Return _zaplatilZbierku
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NezaplatilZbierku", _zaplatilZbierku, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a plain Integer that stays 0 until it is set; no range is checked here.
    ''' </summary>
    Private _platobnyRok As Integer
    <ShowInGridAttribute(InGrid.Zobraz)>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "PlatobnyRok", "Platobný rok")>
    Public Property PlatobnyRok As Integer
        Get
            Return _platobnyRok
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PlatobnyRok", _platobnyRok, value)
        End Set
    End Property


    ''' <summary>
    ''' For a referencing object of one of the five listed types, this clears the member through
    ''' XPObjectObneDor.ClearMemberValue and switches off KontrolovatReferencie on that object. It
    ''' then passes the same call to the base. Objects of other types go straight to the base.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tMelvavelDeti Or TypeOf theObject Is tCirkevnyZbor Or TypeOf theObject Is tMelvavelSobas Or TypeOf theObject Is tMelvavelSobase Or TypeOf theObject Is tMelvavelKrst Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            ' theObject is declared As Object, so KontrolovatReferencie is resolved at run time,
            ' and each of the five types needs a writable member of that name.
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function
    ''' <summary>
    ''' Creates or updates the tMelvavelDeti link between dieta and the parent of the given gender in
    ''' this person's session, then marks on the link which parent is being set.
    ''' </summary>
    Public Sub setRodica(ByVal dieta As tMelvavelOsoba, ByVal rodic As tMelvavelOsoba, ByVal pohl As enumPohlavie)
        ' Me.Session is converted to UnitOfWorkEcoSun, so this person has to belong to that kind
        ' of session. The new link below is created in the same session.
        Dim uic As UnitOfWorkEcoSun = Me.Session
        ' FindObject returns one matching link or Nothing. The lookup uses Me.Oid, while a new
        ' link uses the dieta argument; every call in this class passes Me as dieta, so the two
        ' agree.
        Dim dietaR As tMelvavelDeti = CType(uic.FindObject(GetType(tMelvavelDeti), CriteriaOperator.Parse("Dieta = ? and PohlavieRodica = ? ", Me.Oid, pohl)), tMelvavelDeti)
        ' When no link exists, a new one is built. If rodic is Nothing, the link is still created
        ' but is not added to any parent's Deti.
        If dietaR Is Nothing Then
            dietaR = New tMelvavelDeti(uic)
            dietaR.Dieta = dieta
            dietaR.Rodic = rodic
            dietaR.PohlavieRodica = pohl
            If Not rodic Is Nothing Then rodic.Deti.Add(dietaR)
        Else
            dietaR.Rodic = rodic
            dietaR.PohlavieRodica = pohl
        End If
        ' Any pohl other than Muž sets the mother flag. Example: setRodica(Me, x,
        ' enumPohlavie.Žena) finds or creates the link and sets NastvujemMatku = True on it.
        If pohl = enumPohlavie.Muž Then
            dietaR.NastvujemOtca = True
        Else
            dietaR.NastvujemMatku = True
        End If
    End Sub

    Protected Overrides Sub OnSaving()
        ' All application logic is skipped while AplikacnaLogikaVypnuta is True, but the base
        ' OnSaving still runs at the end in either case.
        If Not Me.AplikacnaLogikaVypnuta Then
            ' The father block runs before the mother block. If it infers Matka from Otec.Manzel,
            ' the mother block below then creates the link for that inferred mother in the same
            ' save.
            If Not NastvujemOtca Then
                setRodica(Me, Me.Otec, enumPohlavie.Muž)
                ' Example: with Otec = A, A.Manzel = B, Matka empty and MatkaNeznama False, Matka
                ' becomes B. The outer single-line If checks Otec first, because And evaluates
                ' every operand and Otec.Manzel would otherwise be read on Nothing.
                If Not Otec Is Nothing Then If Not Otec.Manzel Is Nothing And Matka Is Nothing And MatkaNeznama = False Then Matka = Otec.Manzel
            Else
                ' The flag is used up here. The father link is left as it is for this save and is
                ' synced again on the next save.
                NastvujemOtca = False
            End If
            If Not NastvujemMatku Then
                setRodica(Me, Me.Matka, enumPohlavie.Žena)
                If Not Matka Is Nothing Then
                    ' Matka is tested for Nothing just above, so reading Matka.Manzel here is
                    ' guarded. And still evaluates all three tests.
                    If Not Matka.Manzel Is Nothing And Otec Is Nothing And OtecNeznamy = False Then
                        Otec = Matka.Manzel
                        ' The father block has already run by this point, so the inferred father's
                        ' link is written explicitly, using the same person just assigned to Otec.
                        setRodica(Me, Matka.Manzel, enumPohlavie.Muž)
                    End If
                End If
            Else
                ' If the father block inferred Matka during this save while this flag was set, no
                ' mother link is written until a later save.
                NastvujemMatku = False
            End If
            If Me.ClenCirkvi = False Then
                EVidCislo = ""
            End If
        End If
        MyBase.OnSaving()

    End Sub

    Protected Overrides Sub OnDeleting()
        ' With application logic switched off, no child record is deleted here and only the base
        ' OnDeleting runs.
        If Not Me.AplikacnaLogikaVypnuta Then
            ' For Each converts each element to the loop variable's declared type. An element of
            ' another type raises InvalidCastException, which ends the deletion partway through
            ' the collections.
            For Each dieta As tMelvavelDeti In Me.Deti
                dieta.Delete()
            Next
            For Each kazus As tMelvavelKazualia In Me.Krsty
                kazus.Delete()
            Next
            For Each kazus As tMelvavelKonfirmacia In Me.Konfirmacie
                kazus.Delete()
            Next
            For Each kazus As tMelvavelSobase In Me.Sobase
                kazus.Delete()
            Next
            For Each kazus As tMelvavelPohreb In Me.Pohreby
                kazus.Delete()
            Next
            For Each kazus As tMelvavelPlatba In Me.Platby
                kazus.Delete()
            Next
            For Each kazus As tMelvavelPrihlaseny In Me.Prihlaseny
                kazus.Delete()
            Next
            For Each kazus As tMelvavelOdhlaseny In Me.Odhlaseny
                kazus.Delete()
            Next
            For Each kazus As tMelvavelVstupeny In Me.Vstupeny
                kazus.Delete()
            Next
            For Each kazus As tMelvavelVystupeny In Me.Vystupeny
                kazus.Delete()
            Next
        End If
        ' The base call comes last, after every dependent record in the ten collections has been
        ' deleted.
        MyBase.OnDeleting()
    End Sub
End Class

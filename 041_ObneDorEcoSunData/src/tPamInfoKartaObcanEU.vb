' Maps one persistent XPO record with a card number, five address links, text fields about the
' place of work, a planned end date, an organization and a contact person. It also holds a reason
' text, a residence type, a start date and a long run of Boolean attachment flags. Every property
' follows one pattern: the getter returns a private backing field, and the setter hands the new
' value to SetPropertyValue. SetPropertyValue assigns the field and raises XPO's change
' notification, so the session the object was created in tracks the edit for its next commit. The
' record hangs off a tPamPracovnyPomer through the PracPomer association. The class itself derives
' nothing and enforces no rule tying flags, dates or addresses together.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The class attributes carry table metadata only: a table name with its caption, a table kind and
''' an application tag. Nothing in this class reads them, and the class inherits its persistence
''' behaviour from XpoEcoSun.
''' </summary>
<NazovTabulkyAttribute("InfoKartaObcanEU", "Intormačná karta občana EU"), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Je_normal), AplikaciaAttribute(eAplikaciaTyp.Sun_Hr)>
Public Class tPamInfoKartaObcanEU
    Inherits XpoEcoSun

    ''' <summary>
    ''' Declared Shared, so one form type is held for the whole class, not per record. Assigning it
    ''' changes it for every instance at once. NonPersistent keeps XPO from treating it as a mapped
    ''' member. It stays Nothing until some code assigns it.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    ''' <summary>
    ''' Shares the same Shared, non-persistent rules as EditForm. The two are independent, so
    ''' setting one leaves the other Nothing.
    ''' </summary>
    <NonPersistent()> Public Shared GridForm As Type

    ''' <summary>
    ''' Group caption used by exactly three properties: AdresaPobytuSR, TrvalyPobytZahranicie and
    ''' AdresaMiestaVykonu. OrganizaciaVykonAdresa and MiestoVykonuPriVyslani are also addresses but
    ''' do not use it, so changing this text regroups only those three.
    ''' </summary>
    Const STR_Adresy As String = "Adresy pobytov a výkonu práce"

    ''' <summary>
    ''' XPO maps the public properties, and these private fields only hold their current values
    ''' between loads and SetPropertyValue calls. Until set or loaded, the strings and object
    ''' references are Nothing, the Booleans are False and the DateTime fields are
    ''' DateTime.MinValue.
    ''' </summary>
    Private _informacnaKartaCislo As String
    ''' <summary>
    ''' One of five separate tAdresa references. Nothing here stops the same address object from
    ''' being assigned to several of them, and changing one never touches the others.
    ''' </summary>
    Private _adresaPobytuSR As tAdresa
    Private _trvalyPobytZahranicie As tAdresa
    Private _adresaMiestaVykonu As tAdresa
    Private _doplnenieMiestaVykonu As String
    ''' <summary>
    ''' DateTime is a value type, so an unset planned end cannot be Nothing. It reads as
    ''' DateTime.MinValue, and callers must treat that value as "not filled".
    ''' </summary>
    Private _predpokladanyKoniec As DateTime
    Private _profesiaText As String
    ''' <summary>
    ''' The organization and its address are independent fields. Setting OrganizaciaVykon does not
    ''' fill OrganizaciaVykonAdresa, so both must be assigned when both are needed.
    ''' </summary>
    Private _organizaciaVykon As tOrganizacia
    Private _organizaciaVykonAdresa As tAdresa
    Private _miestoVykonuPriVyslani As tAdresa
    Private _doplInfoMiestaPriVyslani As String
    Private _kontaktnaOsoba As tOsoba
    Private _dovodSkoncenia As String
    ''' <summary>
    ''' Kept apart from the attachment flags below. Setting it neither sets nor clears any Pism
    ''' flag.
    ''' </summary>
    Private _ObcanTretejKrajiny As Boolean
    ''' <summary>
    ''' There are 54 independent attachment flags, from _PismA through _PismAH, each with its own
    ''' property. Combined and numbered variants such as _PismAA next to _PismAA1 and _PismAA2 are
    ''' separate fields with no link between them.
    ''' </summary>
    Private _PismA As Boolean
    Private _PismB As Boolean
    Private _PismC1 As Boolean
    Private _PismC2 As Boolean
    Private _PismC3 As Boolean
    Private _PismC4 As Boolean
    Private _PismD As Boolean
    Private _PismE As Boolean
    Private _PismF1 As Boolean
    Private _PismF2 As Boolean
    Private _PismG As Boolean
    Private _PismH As Boolean
    Private _PismI As Boolean
    Private _PismJ As Boolean
    Private _PismK As Boolean
    Private _PismL1 As Boolean
    Private _PismL2 As Boolean
    Private _PismM As Boolean
    Private _PismN As Boolean
    Private _PismO As Boolean
    Private _PismP As Boolean
    Private _PismR As Boolean
    Private _PismS As Boolean
    Private _PismT As Boolean
    Private _PismU As Boolean
    Private _PismV As Boolean
    Private _PismW As Boolean
    Private _PismX As Boolean
    Private _PismY As Boolean
    Private _PismZ As Boolean
    Private _PismAA1 As Boolean
    Private _PismAA2 As Boolean
    Private _PismAB As Boolean
    Private _PismAC As Boolean
    Private _PismAD As Boolean
    Private _PismAE As Boolean
    Private _PismAF As Boolean
    Private _PismAG1 As Boolean
    Private _PismAG2 As Boolean
    Private _PismAG3 As Boolean
    Private _PismAH1 As Boolean
    Private _PismAH2 As Boolean
    Private _PismAI As Boolean
    Private _PismAJ As Boolean
    Private _PismAK As Boolean
    Private _PismA3 As Boolean
    Private _PismA4 As Boolean
    Private _PismZ1 As Boolean
    Private _PismZ2 As Boolean
    Private _PismAA As Boolean
    Private _PismAF1 As Boolean
    Private _PismAF2 As Boolean
    Private _PismAF3 As Boolean
    Private _PismAH As Boolean
    ''' <summary>
    ''' A free-text string with no Size attribute, so its column uses XPO's default string size,
    ''' unlike ProfesiaText.
    ''' </summary>
    Private _TypUcelPobytu As String
    ''' <summary>
    ''' Like _predpokladanyKoniec, it is DateTime.MinValue until assigned or loaded. No code here
    ''' compares the two dates.
    ''' </summary>
    Private _pobytVSRod As DateTime
    ''' <summary>
    ''' Holds the owning side of the PracPomer association declared on the PracPomer property at the
    ''' end of the class.
    ''' </summary>
    Private _pracPomer As tPamPracovnyPomer

    ''' <summary>
    ''' Binds the new object to the given session, and later saves and change tracking go through
    ''' that session. No field gets a default here, so every value starts at its language default
    ''' until assigned.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)

    End Sub

    ''' <summary>
    ''' Shown in the grid together with the address and text properties down to DovodSkoncenia. The
    ''' flags and the later properties lack ShowInGridAttribute.
    ''' </summary>
    <ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "InformacnaKartaCislo", "Číslo informačnej karty")>
    Property InformacnaKartaCislo As String 'Číslo informačnej karty
        Get
            Return _informacnaKartaCislo
        End Get
        Set(value As String)
            ' The string passed to SetPropertyValue must match the property name exactly, because
            ' XPO uses it to raise the change notification for that member. A mismatch would
            ' report the change under the wrong name.
            SetPropertyValue("InformacnaKartaCislo", _informacnaKartaCislo, value)
        End Set
    End Property

    <GroupField(STR_Adresy), ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "AdresaPobytuSR", "Adresa pobytu v SR")>
    Property AdresaPobytuSR As tAdresa 'Adresa pobytu v SR
        Get
            Return _adresaPobytuSR
        End Get
        Set(value As tAdresa)
            ' Assigning Nothing clears the link. Assigning an address already used by another
            ' property here simply shares the reference.
            SetPropertyValue("AdresaPobytuSR", _adresaPobytuSR, value)
        End Set
    End Property

    <GroupField(STR_Adresy), ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "TrvalyPobytZahranicie", "Trvalý pobyt v zahraničí")>
    Property TrvalyPobytZahranicie As tAdresa 'Trvalý pobyt v zahraničí
        Get
            Return _trvalyPobytZahranicie
        End Get
        Set(value As tAdresa)
            ' The stored value is whatever reference the caller passes. No check confirms that the
            ' address is outside the country.
            SetPropertyValue("TrvalyPobytZahranicie", _trvalyPobytZahranicie, value)
        End Set
    End Property

    <GroupField(STR_Adresy), ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "AdresaMiestaVykonu", "Adresa miesta výkonu")>
    Property AdresaMiestaVykonu As tAdresa 'Adresa miesta výkonu
        Get
            Return _adresaMiestaVykonu
        End Get
        Set(value As tAdresa)
            ' Same pattern as the other grouped addresses. It sits under the STR_Adresy group
            ' caption in forms that honour GroupField.
            SetPropertyValue("AdresaMiestaVykonu", _adresaMiestaVykonu, value)
        End Set
    End Property

    <ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "DoplnenieMiestaVykonu", "Doplnenie miesta výkonu")>
    Property DoplnenieMiestaVykonu As String 'Doplnenie miesta výkonu
        Get
            Return _doplnenieMiestaVykonu
        End Get
        Set(value As String)
            ' Plain text kept alongside AdresaMiestaVykonu. Clearing the address leaves this text
            ' untouched.
            SetPropertyValue("DoplnenieMiestaVykonu", _doplnenieMiestaVykonu, value)
        End Set
    End Property

    <ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "PredpokladanyKoniec", "Predpokladaný koniec PP")>
    Property PredpokladanyKoniec As DateTime 'Predpokladaný koniec PP
        Get
            Return _predpokladanyKoniec
        End Get
        Set(value As DateTime)
            ' Any DateTime is accepted, including DateTime.MinValue or a date before PobytVSRod.
            ' No ordering is enforced.
            SetPropertyValue("PredpokladanyKoniec", _predpokladanyKoniec, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(200) gives this column a length of 200, while the other string properties here use
    ''' XPO's default size.
    ''' </summary>
    <ShowInGridAttribute(), Size(200), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "ProfesiaText", "Profesia popis")>
    Property ProfesiaText As String 'Profesia popis
        Get
            Return _profesiaText
        End Get
        Set(value As String)
            SetPropertyValue("ProfesiaText", _profesiaText, value)
        End Set
    End Property

    <ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "OrganizaciaVykon", "Organizácia pri vyslaní")>
    Property OrganizaciaVykon As tOrganizacia 'Organizácia pri vyslaní
        Get
            Return _organizaciaVykon
        End Get
        Set(value As tOrganizacia)
            ' Only the organization reference is stored. Its address must be set separately
            ' through OrganizaciaVykonAdresa.
            SetPropertyValue("OrganizaciaVykon", _organizaciaVykon, value)
        End Set
    End Property

    <ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "OrganizaciaVykonAdresa", "Sídlo organizácie pri vyslaní")>
    Property OrganizaciaVykonAdresa As tAdresa 'Sídlo organizácie pri vyslaní
        Get
            Return _organizaciaVykonAdresa
        End Get
        Set(value As tAdresa)
            ' Not part of the STR_Adresy group, although it is a tAdresa like the three grouped
            ' ones.
            SetPropertyValue("OrganizaciaVykonAdresa", _organizaciaVykonAdresa, value)
        End Set
    End Property

    <ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "MiestoVykonuPriVyslani", "Miesto výkonu pri vyslaní")>
    Property MiestoVykonuPriVyslani As tAdresa 'Miesto výkonu pri vyslaní
        Get
            Return _miestoVykonuPriVyslani
        End Get
        Set(value As tAdresa)
            ' Also outside the STR_Adresy group. It is independent of AdresaMiestaVykonu, so the
            ' two may hold different addresses or the same one.
            SetPropertyValue("MiestoVykonuPriVyslani", _miestoVykonuPriVyslani, value)
        End Set
    End Property

    <ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "MiestoVykonuPriVyslani", "Miesto výkonu pri vyslaní")>
    Property DoplInfoMiestaPriVyslani As String 'Miesto výkonu pri vyslaní
        Get
            Return _doplInfoMiestaPriVyslani
        End Get
        Set(value As String)
            ' Persists under the name DoplInfoMiestaPriVyslani, the property name passed here.
            ' This is separate from the MiestoVykonuPriVyslani column.
            SetPropertyValue("DoplInfoMiestaPriVyslani", _doplInfoMiestaPriVyslani, value)
        End Set
    End Property

    <ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "KontaktnaOsoba", "Kontaktná osoba")>
    Property KontaktnaOsoba As tOsoba 'Kontaktná osoba
        Get
            Return _kontaktnaOsoba
        End Get
        Set(value As tOsoba)
            ' Stores a reference to a tOsoba object. Assigning Nothing clears it, and no check
            ' ties the person to OrganizaciaVykon.
            SetPropertyValue("KontaktnaOsoba", _kontaktnaOsoba, value)
        End Set
    End Property

    <ShowInGridAttribute(), DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "DovodSkoncenia", "Dôvod skončenia")>
    Property DovodSkoncenia As String 'Dôvod skončenia
        Get
            Return _dovodSkoncenia
        End Get
        Set(value As String)
            ' Free text with no link to PredpokladanyKoniec. Filling it changes no date or flag.
            SetPropertyValue("DovodSkoncenia", _dovodSkoncenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike the properties above, this one carries no ShowInGridAttribute.
    ''' </summary>
    <DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "ObcanTretejKrajiny", "Občan z 3 krajiny")>
    Property ObcanTretejKrajiny As Boolean
        Get
            Return _ObcanTretejKrajiny
        End Get
        Set(value As Boolean)
            ' Set independently of the attachment flags. No flag is switched on or off when this
            ' value changes.
            SetPropertyValue("ObcanTretejKrajiny", _ObcanTretejKrajiny, value)
        End Set
    End Property

    'Prílohy k žiadosti
    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismA", "PismA")>
    Property PismA As Boolean 'PismA
        Get
            Return _PismA
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismA", _PismA, value)
        End Set
    End Property

    ''' <summary>
    ''' From PismA through PismAH, every display attribute names tZozPrilohInfoKarty3Kraj, not this
    ''' class, as its resource type. Each one uses the key itself as the fallback caption, so a
    ''' missing resource entry shows the bare name.
    ''' </summary>
    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismB", "PismB")>
    Property PismB As Boolean 'PismB
        Get
            Return _PismB
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismB", _PismB, value)
        End Set
    End Property

    ''' <summary>
    ''' PismC1 to PismC4 are four separate flags. Any combination of them may be True at once,
    ''' because nothing here makes them exclusive.
    ''' </summary>
    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismC1", "PismC1")>
    Property PismC1 As Boolean 'PismC1
        Get
            Return _PismC1
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismC1", _PismC1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismC2", "PismC2")>
    Property PismC2 As Boolean 'PismC2
        Get
            Return _PismC2
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismC2", _PismC2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismC3", "PismC3")>
    Property PismC3 As Boolean 'PismC3
        Get
            Return _PismC3
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismC3", _PismC3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismC4", "PismC4")>
    Property PismC4 As Boolean 'PismC4
        Get
            Return _PismC4
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismC4", _PismC4, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismD", "PismD")>
    Property PismD As Boolean 'PismD
        Get
            Return _PismD
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismD", _PismD, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismE", "PismE")>
    Property PismE As Boolean 'PismE
        Get
            Return _PismE
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismE", _PismE, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismF1", "PismF1")>
    Property PismF1 As Boolean 'PismF1
        Get
            Return _PismF1
        End Get
        Set(value As Boolean)
            ' PismF1 and PismF2 follow the same rule: two stored Booleans that never affect each
            ' other.
            SetPropertyValue("PismF1", _PismF1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismF2", "PismF2")>
    Property PismF2 As Boolean 'PismF2
        Get
            Return _PismF2
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismF2", _PismF2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismG", "PismG")>
    Property PismG As Boolean 'PismG
        Get
            Return _PismG
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismG", _PismG, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismH", "PismH")>
    Property PismH As Boolean 'PismH
        Get
            Return _PismH
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismH", _PismH, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismI", "PismI")>
    Property PismI As Boolean 'PismI
        Get
            Return _PismI
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismI", _PismI, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismJ", "PismJ")>
    Property PismJ As Boolean 'PismJ
        Get
            Return _PismJ
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismJ", _PismJ, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismK", "PismK")>
    Property PismK As Boolean 'PismK
        Get
            Return _PismK
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismK", _PismK, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismL1", "PismL1")>
    Property PismL1 As Boolean 'PismL1
        Get
            Return _PismL1
        End Get
        Set(value As Boolean)
            ' Each flag persists as its own Boolean member named after its property, for example
            ' PismL1. Adding a flag therefore means adding a field, a property and a matching name
            ' string in SetPropertyValue.
            SetPropertyValue("PismL1", _PismL1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismL2", "PismL2")>
    Property PismL2 As Boolean 'PismL2
        Get
            Return _PismL2
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismL2", _PismL2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismM", "PismM")>
    Property PismM As Boolean 'PismM
        Get
            Return _PismM
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismM", _PismM, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismN", "PismN")>
    Property PismN As Boolean 'PismN
        Get
            Return _PismN
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismN", _PismN, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismO", "PismO")>
    Property PismO As Boolean 'PismO
        Get
            Return _PismO
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismO", _PismO, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismP", "PismP")>
    Property PismP As Boolean 'PismP
        Get
            Return _PismP
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismP", _PismP, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismR", "PismR")>
    Property PismR As Boolean 'PismR
        Get
            Return _PismR
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismR", _PismR, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismS", "PismS")>
    Property PismS As Boolean 'PismS
        Get
            Return _PismS
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismS", _PismS, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismT", "PismT")>
    Property PismT As Boolean 'PismT
        Get
            Return _PismT
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismT", _PismT, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismU", "PismU")>
    Property PismU As Boolean 'PismU
        Get
            Return _PismU
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismU", _PismU, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismV", "PismV")>
    Property PismV As Boolean 'PismV
        Get
            Return _PismV
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismV", _PismV, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismW", "PismW")>
    Property PismW As Boolean 'PismW
        Get
            Return _PismW
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismW", _PismW, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismX", "PismX")>
    Property PismX As Boolean 'PismX
        Get
            Return _PismX
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismX", _PismX, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismY", "PismY")>
    Property PismY As Boolean 'PismY
        Get
            Return _PismY
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismY", _PismY, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismZ", "PismZ")>
    Property PismZ As Boolean 'PismZ
        Get
            Return _PismZ
        End Get
        Set(value As Boolean)
            ' PismZ is independent of PismZ1 and PismZ2 further down. Setting it does not set
            ' them, and setting them does not set it.
            SetPropertyValue("PismZ", _PismZ, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAA1", "PismAA1")>
    Property PismAA1 As Boolean 'PismAA1
        Get
            Return _PismAA1
        End Get
        Set(value As Boolean)
            ' PismAA1 and PismAA2 sit beside a separate PismAA flag declared later. All three are
            ' stored and changed on their own.
            SetPropertyValue("PismAA1", _PismAA1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAA2", "PismAA2")>
    Property PismAA2 As Boolean 'PismAA2
        Get
            Return _PismAA2
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAA2", _PismAA2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAB", "PismAB")>
    Property PismAB As Boolean 'PismAB
        Get
            Return _PismAB
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAB", _PismAB, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAC", "PismAC")>
    Property PismAC As Boolean 'PismAC
        Get
            Return _PismAC
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAC", _PismAC, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAD", "PismAD")>
    Property PismAD As Boolean 'PismAD
        Get
            Return _PismAD
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAD", _PismAD, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAE", "PismAE")>
    Property PismAE As Boolean 'PismAE
        Get
            Return _PismAE
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAE", _PismAE, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAF", "PismAF")>
    Property PismAF As Boolean 'PismAF
        Get
            Return _PismAF
        End Get
        Set(value As Boolean)
            ' PismAF has numbered variants PismAF1 to PismAF3 further down. None of the four flags
            ' derives its value from another.
            SetPropertyValue("PismAF", _PismAF, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAG1", "PismAG1")>
    Property PismAG1 As Boolean 'PismAG1
        Get
            Return _PismAG1
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAG1", _PismAG1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAG2", "PismAG2")>
    Property PismAG2 As Boolean 'PismAG2
        Get
            Return _PismAG2
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAG2", _PismAG2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAG3", "PismAG3")>
    Property PismAG3 As Boolean 'PismAG3
        Get
            Return _PismAG3
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAG3", _PismAG3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAH1", "PismAH1")>
    Property PismAH1 As Boolean 'PismAH1
        Get
            Return _PismAH1
        End Get
        Set(value As Boolean)
            ' PismAH2, like PismAH1, is independent of the later plain PismAH flag.
            SetPropertyValue("PismAH1", _PismAH1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAH2", "PismAH2")>
    Property PismAH2 As Boolean 'PismAH2
        Get
            Return _PismAH2
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAH2", _PismAH2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAI", "PismAI")>
    Property PismAI As Boolean 'PismAI
        Get
            Return _PismAI
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAI", _PismAI, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAJ", "PismAJ")>
    Property PismAJ As Boolean 'PismAJ
        Get
            Return _PismAJ
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAJ", _PismAJ, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAK", "PismAK")>
    Property PismAK As Boolean 'PismAK
        Get
            Return _PismAK
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAK", _PismAK, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismA3", "PismA3")>
    Property PismA3 As Boolean 'PismA3
        Get
            Return _PismA3
        End Get
        Set(value As Boolean)
            ' PismA3 and PismA4 appear after PismAK, not beside PismA. They have no tie to PismA
            ' or to each other.
            SetPropertyValue("PismA3", _PismA3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismA4", "PismA4")>
    Property PismA4 As Boolean 'PismA4
        Get
            Return _PismA4
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismA4", _PismA4, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismZ1", "PismZ1")>
    Property PismZ1 As Boolean 'PismZ1
        Get
            Return _PismZ1
        End Get
        Set(value As Boolean)
            ' PismZ2 pairs in name only with PismZ1 and PismZ. Each of the three is a separate
            ' stored Boolean.
            SetPropertyValue("PismZ1", _PismZ1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismZ2", "PismZ2")>
    Property PismZ2 As Boolean 'PismZ2
        Get
            Return _PismZ2
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismZ2", _PismZ2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAA", "PismAA")>
    Property PismAA As Boolean 'PismAA
        Get
            Return _PismAA
        End Get
        Set(value As Boolean)
            ' The combined PismAA flag defaults to False even when PismAA1 or PismAA2 is True,
            ' because no code keeps them in step.
            SetPropertyValue("PismAA", _PismAA, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAF1", "PismAF1")>
    Property PismAF1 As Boolean 'PismAF1
        Get
            Return _PismAF1
        End Get
        Set(value As Boolean)
            ' PismAF1 to PismAF3 are stored independently of PismAF, declared earlier.
            SetPropertyValue("PismAF1", _PismAF1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAF2", "PismAF2")>
    Property PismAF2 As Boolean 'PismAF2
        Get
            Return _PismAF2
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAF2", _PismAF2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAF3", "PismAF3")>
    Property PismAF3 As Boolean 'PismAF3
        Get
            Return _PismAF3
        End Get
        Set(value As Boolean)
            SetPropertyValue("PismAF3", _PismAF3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "PismAH", "PismAH")>
    Property PismAH As Boolean 'PismAH
        Get
            Return _PismAH
        End Get
        Set(value As Boolean)
            ' PismAH is the last of the 54 attachment flags. It remains independent of PismAH1 and
            ' PismAH2.
            SetPropertyValue("PismAH", _PismAH, value)
        End Set
    End Property

    ''' <summary>
    ''' The display attribute returns to this class as its resource type. Like the flags, it has no
    ''' ShowInGridAttribute.
    ''' </summary>
    <DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "TypUcelPobytu", "Typ / účel pobytu")>
    Property TypUcelPobytu As String 'Typ / účel pobytu
        Get
            Return _TypUcelPobytu
        End Get
        Set(value As String)
            ' Any string, including Nothing or an empty one, is accepted. No list of allowed
            ' values is checked here.
            SetPropertyValue("TypUcelPobytu", _TypUcelPobytu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamInfoKartaObcanEU), "EcoSunDataRes", "PobytVSRod", "Dátum pobytu v SR od")>
    Property PobytVSRod As DateTime 'Dátum pobytu v SR od
        Get
            Return _pobytVSRod
        End Get
        Set(value As DateTime)
            ' No comparison is made against PredpokladanyKoniec. An unset value reads as
            ' DateTime.MinValue.
            SetPropertyValue("PobytVSRod", _pobytVSRod, value)
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base class member, so anything reading LogString from this record gets an
    ''' empty string, whatever its fields hold.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Assigning to the property name sets the implicit return value in Visual Basic. This
            ' is the getter's only statement.
            LogString = String.Empty
        End Get
    End Property

    ''' <summary>
    ''' XPO pairs this reference with a collection on tPamPracovnyPomer that carries the same
    ''' association name, so the text must match exactly on both sides. Persistent("PracPomer")
    ''' fixes the stored column name regardless of the property name.
    ''' </summary>
    <DevExpress.Xpo.Association("PracPomer-PamInfoKartaObcanEU", GetType(tPamPracovnyPomer)), Persistent("PracPomer"), DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "PracPomer", "Prac.pomer")>
    Public Property PracPomer As tPamPracovnyPomer
        Get
            Return _pracPomer
        End Get
        Set(value As tPamPracovnyPomer)
            ' Assigning another tPamPracovnyPomer moves this record to that owner, and assigning
            ' Nothing leaves it with no owner. The change is tracked through SetPropertyValue like
            ' every other property.
            SetPropertyValue("PracPomer", _pracPomer, value)
        End Set
    End Property
End Class

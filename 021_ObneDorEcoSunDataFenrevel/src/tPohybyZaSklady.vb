' Holds one row of warehouse movement data as an in-memory XPO object that is still created inside
' a UnitOfWorkEcoSun session. Every settable property pairs a private backing field with a getter
' and a setter that goes through the inherited SetPropertyValue, keyed by NameOf of the property.
' Attributes on the properties supply captions from the EcoSunDataRes resource, and GroupField
' collects a subset of them under one shared group name. No value is derived from another inside
' the class, so whatever fills an instance must set every field itself. The only other member is
' an empty LogString.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

''' <summary>
''' NonPersistent tells XPO not to map this class to a database table, so instances exist only in
''' memory. The Size attributes further down are therefore declarations on the properties rather
''' than column definitions of a stored table.
''' </summary>
<NonPersistent()>
Public Class tPohybyZaSklady
    Inherits EcoSunPersistentBase
    ''' <summary>
    ''' XPO objects must be bound to a session, and this constructor only forwards it. No field is
    ''' initialised here, so every field starts at its language default: Nothing for strings and
    ''' references, 0 for Decimal, Nothing for the nullable Boolean, and #1/1/0001# for Date.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Each GroupField below uses this one constant, so all grouped properties carry an identical
    ''' group name. Typing the literal again in a single attribute with a different spelling would
    ''' split that property into a separate group.
    ''' </summary>
    Const STR_Hlavicka = "Hlavička"
    Private _tpoh As MovementType
    ''' <summary>
    ''' DXDisplayName looks the caption up in the EcoSunDataRes resource under the given key, here
    ''' "Tpoh", and falls back to the last argument when the key is missing. The key is independent
    ''' of the property name, so renaming MovementKind leaves its caption unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Tpoh", "Typ")>
    <GroupField(STR_Hlavicka)>
    Public Property MovementKind As MovementType
        Get
            Return _tpoh
        End Get
        Set(ByVal value As MovementType)
            ' NameOf keeps the name passed to SetPropertyValue in step with the property itself
            ' across renames. The field is passed by reference, so the assignment and any change
            ' notification share one path; writing _tpoh directly would bypass that.
            SetPropertyValue(NameOf(MovementKind), _tpoh, value)
        End Set
    End Property

    Private _cisloDL As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "CisloDL", "Číslo DL")>
    <GroupField(STR_Hlavicka)>
    Public Property CisloDL As String
        Get
            Return _cisloDL
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloDL), _cisloDL, value)
        End Set
    End Property

    Private _cisloFA As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "CisloFA", "Číslo FA")>
    <GroupField(STR_Hlavicka)>
    Public Property CisloFA As String
        Get
            Return _cisloFA
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloFA), _cisloFA, value)
        End Set
    End Property

    Private _cisloOP As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "CisloOP", "Číslo OP")>
    <GroupField(STR_Hlavicka)>
    Public Property CisloOP As String
        Get
            Return _cisloOP
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloOP), _cisloOP, value)
        End Set
    End Property


    ''' <summary>
    ''' Popis carries no caption or group attribute, unlike its neighbours, so it gets no resource
    ''' caption and stays outside the grouped fields.
    ''' </summary>
    Private _popis As String
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    Private _vS_DL As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "VS_DL", "VS_DL")>
    <GroupField(STR_Hlavicka)>
    <Description("Číslo DL od dodávateľa")>
    Public Property SupplierDeliveryNumber As String
        Get
            Return _vS_DL
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(SupplierDeliveryNumber), _vS_DL, value)
        End Set
    End Property

    Private _vS As String
    ''' <summary>
    ''' Size(50) declares a 50-character limit for this string. PaymentReference has no
    ''' DXDisplayName, so its caption does not come from the resource.
    ''' </summary>
    <Size(50)>
    <GroupField(STR_Hlavicka)>
    Public Property PaymentReference As String
        Get
            Return _vS
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(PaymentReference), _vS, value)
        End Set
    End Property
    ''' <summary>
    ''' Date is a value type here. An unset Datum, DatumP, DatumExpedicie or Priznak1Zadany
    ''' therefore reads as #1/1/0001#, never Nothing. Code that must recognise "no date" has to test
    ''' for that minimum value.
    ''' </summary>
    Private _datum As Date
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Datum", "Dátum")>
    <GroupField(STR_Hlavicka)>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Datum), _datum, value)
        End Set
    End Property

    Private _datumP As Date
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "DatumP", "Dátum prijatia")>
    <GroupField(STR_Hlavicka)>
    Public Property DatumP As Date
        Get
            Return _datumP
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumP), _datumP, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference properties such as this one hold another object or Nothing. Nothing stops a row
    ''' from carrying no Prevadzka, ObchodPartner, Sklad, DokladTyp or Order.
    ''' </summary>
    Private _prevadzka As tPrevadzka
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    <GroupField(STR_Hlavicka)>
    Public Property Prevadzka As tPrevadzka
        Get
            Return _prevadzka
        End Get
        Set(ByVal value As tPrevadzka)
            SetPropertyValue(NameOf(Prevadzka), _prevadzka, value)
        End Set
    End Property

    Private _obchodPartner As tOrganizacia
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "ObchodPartner", "Obchodný partner")>
    <GroupField(STR_Hlavicka)>
    Public Property ObchodPartner As tOrganizacia
        Get
            Return _obchodPartner
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(NameOf(ObchodPartner), _obchodPartner, value)
        End Set
    End Property

    ''' <summary>
    ''' The period is kept as free text. The class neither parses it nor checks it against Datum.
    ''' </summary>
    Private _obdobieMesiac As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "ObdobieMesiac", "Obdobie")>
    <GroupField(STR_Hlavicka)>
    Public Property ObdobieMesiac As String
        Get
            Return _obdobieMesiac
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(ObdobieMesiac), _obdobieMesiac, value)
        End Set
    End Property

    Private _stavObj As String
    ''' <summary>
    ''' Size(-1) is XPO's unlimited size, so StavObj, and Note further down, are not capped at a
    ''' fixed length.
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "StavObj", "Stav Obj")>
    <GroupField(STR_Hlavicka)>
    Public Property StavObj As String
        Get
            Return _stavObj
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(StavObj), _stavObj, value)
        End Set
    End Property

    Private _cislo As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Cislo", "Číslo dokladu")>
    <GroupField(STR_Hlavicka)>
    Public Property Cislo As String
        Get
            Return _cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Quantity and the numeric fields that follow carry no GroupField, so they sit outside the
    ''' group built from STR_Hlavicka. The resource key "Mnozstvo" is unrelated to the property
    ''' name.
    ''' </summary>
    Private _mnozstvo As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Mnozstvo", "Množstvo")>
    Public Property Quantity As Decimal
        Get
            Return _mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Quantity), _mnozstvo, value)
        End Set
    End Property

    Private _cisloOBJ As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "CisloOBJ", "Číslo OBJ")>
    <GroupField(STR_Hlavicka)>
    Public Property CisloOBJ As String
        Get
            Return _cisloOBJ
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloOBJ), _cisloOBJ, value)
        End Set
    End Property

    Private _cisloPF As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "CisloPF", "Číslo PF")>
    <GroupField(STR_Hlavicka)>
    Public Property CisloPF As String
        Get
            Return _cisloPF
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloPF), _cisloPF, value)
        End Set
    End Property

    ''' <summary>
    ''' ObjednaneMJ, PotrebneDodatMJ and DodaneMJ are separate stored values. Setting one does not
    ''' recompute the others, so for example 10 and 4 in two of them do not force 6 into the third.
    ''' </summary>
    Private _objednaneMJ As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "ObjednaneMJ", "Objednané MJ")>
    Public Property ObjednaneMJ As Decimal
        Get
            Return _objednaneMJ
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ObjednaneMJ), _objednaneMJ, value)
        End Set
    End Property

    Private _potrebneDodatMJ As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "PotrebneDodatMJ", "Potrebné dodať MJ")>
    Public Property PotrebneDodatMJ As Decimal
        Get
            Return _potrebneDodatMJ
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PotrebneDodatMJ), _potrebneDodatMJ, value)
        End Set
    End Property


    Private _dodaneMJ As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "DodaneMJ", "Dodané MJ")>
    Public Property DodaneMJ As Decimal
        Get
            Return _dodaneMJ
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(DodaneMJ), _dodaneMJ, value)
        End Set
    End Property

    Private _vS_OBJ As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "VS_OBJ", "VS OBJ")>
    <GroupField(STR_Hlavicka)>
    Public Property VS_OBJ As String
        Get
            Return _vS_OBJ
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VS_OBJ), _vS_OBJ, value)
        End Set
    End Property

    ''' <summary>
    ''' The nullable Boolean has three states. Nothing is distinct from False, so callers must
    ''' decide how an unset value is treated rather than reading .Value blindly.
    ''' </summary>
    Private _nerobitRezervaciuKontrahovane As Boolean?
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "NerobitRezervaciuKontrahovane", "Nerezervovať na sklade")>
    Public Property NerobitRezervaciuKontrahovane As Boolean?
        Get
            Return _nerobitRezervaciuKontrahovane
        End Get
        Set(ByVal value As Boolean?)
            SetPropertyValue(NameOf(NerobitRezervaciuKontrahovane), _nerobitRezervaciuKontrahovane, value)
        End Set
    End Property

    ''' <summary>
    ''' Prijem_mj, OutgoingUnits, Prijem, OutgoingQuantity and Zostatok are each set independently.
    ''' Zostatok is not computed from the incoming and outgoing values here, so a balance that
    ''' matches them depends entirely on the code that fills the row.
    ''' </summary>
    Private _prijem_mj As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Prijem_mj", "Príjem MJ")>
    Public Property Prijem_mj As Decimal
        Get
            Return _prijem_mj
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Prijem_mj), _prijem_mj, value)
        End Set
    End Property

    Private _vydaj_mj As Decimal
    ''' <summary>
    ''' The resource key "Vydaj_mj" and the field name _vydaj_mj differ from the property name
    ''' OutgoingUnits. Renaming the property moves neither of them.
    ''' </summary>
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Vydaj_mj", "Výdaj MJ")>
    Public Property OutgoingUnits As Decimal
        Get
            Return _vydaj_mj
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OutgoingUnits), _vydaj_mj, value)
        End Set
    End Property

    Private _prijem As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Prijem", "Príjem")>
    Public Property Prijem As Decimal
        Get
            Return _prijem
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Prijem), _prijem, value)
        End Set
    End Property

    Private _vydaj As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Vydaj", "Výdaj")>
    Public Property OutgoingQuantity As Decimal
        Get
            Return _vydaj
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OutgoingQuantity), _vydaj, value)
        End Set
    End Property

    Private _zostatok As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Zostatok", "Zostatok")>
    Public Property Zostatok As Decimal
        Get
            Return _zostatok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Zostatok), _zostatok, value)
        End Set
    End Property

    ''' <summary>
    ''' OkamzityStav, DisponibilnyStav and Rezervovane are plain stored decimals. The class applies
    ''' no rule that links them to one another.
    ''' </summary>
    Private _okamzityStav As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "OkamzityStav", "Okamžitý stav")>
    Public Property OkamzityStav As Decimal
        Get
            Return _okamzityStav
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(OkamzityStav), _okamzityStav, value)
        End Set
    End Property

    Private _disponibilnyStav As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "DisponibilnyStav", "Disponibilný stav")>
    Public Property DisponibilnyStav As Decimal
        Get
            Return _disponibilnyStav
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(DisponibilnyStav), _disponibilnyStav, value)
        End Set
    End Property

    ''' <summary>
    ''' The price fields are not kept consistent with one another. A CenaBezDph of 100 and a Vat of
    ''' 20 leave CenaDPH at whatever it was set to, because nothing here multiplies or adds them.
    ''' </summary>
    Private _cenaBezDph As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "CenaBezDph", "Cena bez DPH")>
    Public Property CenaBezDph As Decimal
        Get
            Return _cenaBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CenaBezDph), _cenaBezDph, value)
        End Set
    End Property

    Private _cenaDPH As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "CenaDPH", "Cena s DPH")>
    Public Property CenaDPH As Decimal
        Get
            Return _cenaDPH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CenaDPH), _cenaDPH, value)
        End Set
    End Property

    Private _cena_MJ_DPH As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "CenaMJ", "Cena MJ s DPH")>
    Public Property Cena_MJ_DPH As Decimal
        Get
            Return _cena_MJ_DPH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Cena_MJ_DPH), _cena_MJ_DPH, value)
        End Set
    End Property

    Private _cena_MJ As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "CenaMJ", "Cena MJ bez DPH")>
    Public Property Cena_MJ As Decimal
        Get
            Return _cena_MJ
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Cena_MJ), _cena_MJ, value)
        End Set
    End Property

    Private _dPH As Decimal
    ''' <summary>
    ''' The resource key "DPH" and the field name _dPH remain from the old naming of Vat. Only the
    ''' property name changed.
    ''' </summary>
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "DPH", "DPH")>
    Public Property Vat As Decimal
        Get
            Return _dPH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Vat), _dPH, value)
        End Set
    End Property

    Private _sklad As tSklad
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Sklad", "Sklad")>
    Public Property Sklad As tSklad
        Get
            Return _sklad
        End Get
        Set(ByVal value As tSklad)
            SetPropertyValue(NameOf(Sklad), _sklad, value)
        End Set
    End Property


    Private _dokladTyp As tDokladTyp
    ''' <summary>
    ''' This uses the resource key "Typ", while MovementKind uses "Tpoh". The two type properties
    ''' therefore resolve their captions from different entries.
    ''' </summary>
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Typ", "Typ dokladu")>
    Public Property DokladTyp As tDokladTyp
        Get
            Return _dokladTyp
        End Get
        Set(ByVal value As tDokladTyp)
            SetPropertyValue(NameOf(DokladTyp), _dokladTyp, value)
        End Set
    End Property

    Private _mJ As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "MJ", "MJ")>
    Public Property Unit As String
        Get
            Return _mJ
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Unit), _mJ, value)
        End Set
    End Property

    ''' <summary>
    ''' The unit labels Unit, MJ_Prijem and OutgoingUnitLabel are independent strings. No rule ties
    ''' a quantity field to one particular label.
    ''' </summary>
    Private _mjPrijem As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "MJ_Prijem", "MJ Príjem")>
    Public Property MJ_Prijem As String
        Get
            Return _mjPrijem
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(MJ_Prijem), _mjPrijem, value)
        End Set
    End Property

    Private _mjVydaj As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "MJ_Vydaj", "MJ Výdaj")>
    Public Property OutgoingUnitLabel As String
        Get
            Return _mjVydaj
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OutgoingUnitLabel), _mjVydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' CustomNumber1 and CustomNumber2 keep the resource keys "ON1" and "ON2". Their captions come
    ''' from those keys, not from the property names.
    ''' </summary>
    Private _oN1 As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "ON1", "ON1")>
    Public Property CustomNumber1 As Decimal
        Get
            Return _oN1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CustomNumber1), _oN1, value)
        End Set
    End Property

    Private _oN2 As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "ON2", "ON2")>
    Public Property CustomNumber2 As Decimal
        Get
            Return _oN2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CustomNumber2), _oN2, value)
        End Set
    End Property

    Private _cmCenaBezDph As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "CmCenaBezDph", "Cena bez DPH v CM")>
    <ShowInGrid>
    Public Property CmCenaBezDph As Decimal
        Get
            Return _cmCenaBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(CmCenaBezDph), _cmCenaBezDph, value)
        End Set
    End Property

    ''' <summary>
    ''' Mena is kept as text alongside CmCenaBezDph. The class performs no conversion between that
    ''' amount and CenaBezDph.
    ''' </summary>
    Private _mena As String
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Mena", "Mena")>
    <ShowInGrid>
    Public Property Mena As String
        Get
            Return _mena
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Mena), _mena, value)
        End Set
    End Property


    ''' <summary>
    ''' Order has no caption or group attribute. Its backing field keeps the name _zakazka, which
    ''' matches neither the property name nor its type.
    ''' </summary>
    Private _zakazka As tPripad
    Public Property Order As tPripad
        Get
            Return _zakazka
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue(NameOf(Order), _zakazka, value)
        End Set
    End Property

    Private _poznamka As String
    <Size(-1)>
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Note As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Note), _poznamka, value)
        End Set
    End Property

    Private _datumExpedicie As Date
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "DatumExpedicie", "Dátum expedície")>
    <GroupField(STR_Hlavicka)>
    Public Property DatumExpedicie As Date
        Get
            Return _datumExpedicie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumExpedicie), _datumExpedicie, value)
        End Set
    End Property

    ''' <summary>
    ''' Priznak1Zadany is a Date without any attributes. Like the other dates, it reads #1/1/0001#
    ''' when never set.
    ''' </summary>
    Private _priznak1Zadany As Date
    Public Property Priznak1Zadany As Date
        Get
            Return _priznak1Zadany
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Priznak1Zadany), _priznak1Zadany, value)
        End Set
    End Property

    Private _rezervovane As Decimal
    <DXDisplayName(GetType(tPohybyZaSklady), "EcoSunDataRes", "Rezervovane", "Rezervované na karte")>
    Public Property Rezervovane As Decimal
        Get
            Return _rezervovane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Rezervovane), _rezervovane, value)
        End Set
    End Property

    ''' <summary>
    ''' The override returns an empty string for every instance, whatever its fields hold. Any
    ''' base-class use of LogString therefore gets no text from these rows.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

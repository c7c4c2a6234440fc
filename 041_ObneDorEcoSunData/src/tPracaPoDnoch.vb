' Persistent XPO record of work per day: who did it (Vykonal), for which organization, on which
' dates, under which work record (Praca) and job classification, with stored hour totals for
' regular time, overtime, weekend work, holidays, doctor visits, leave and lunch break. Every
' setter passes its backing field to SetPropertyValue, which assigns the value and lets XPO track
' the change for the owning unit of work. The class attributes give the table caption and tie the
' type to the DrevorubaRekap application, and ShowInGrid marks the columns placed at the start of
' a grid. The nested FieldsClass, reached through the shared Fields, builds criteria operands for
' queries on this type.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel

<Fw.Data.NazovTabulky("Práca po dňoch", "Práca po dňoch")>
<Fw.Data.Aplikacia(eAplikaciaTyp.DrevorubaRekap)>
Public Class tPracaPoDnoch
  Inherits XpoEcoSun


  ''' <summary>
  ''' Shared by every instance and not mapped to a column; holds a form Type and stays Nothing until
  ''' something assigns it, as does GridForm below.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As Type
  <NonPersistent>
  Public Shared GridForm As Type

  ''' <summary>
  ''' The session must be a UnitOfWorkEcoSun; the base constructor attaches the new object to it, so
  ''' the object is committed or discarded together with that unit of work.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>Zamestnanec</summary>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "Pro_tPracaPoDnoch_Vykonal_Zamestnanec_Caption", "Zamestnanec")>
  Public Property Vykonal As tOsoba
    Get
      Return _Vykonal
    End Get
    Set(ByVal value As tOsoba)
      ' SetPropertyValue writes through the ByRef backing field and reports a change only when the
      ' new value differs; every property below follows the same pattern.
      SetPropertyValue(Of tOsoba)(NameOf(Vykonal), _Vykonal, value)
    End Set
  End Property
  Private _Vykonal As tOsoba
  ''' <summary>Organizácia</summary>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "Organizacia", "Organizácia")>
  Public Property Organizacia As tOrganizacia
    Get
      Return _Organizacia
    End Get
    Set(ByVal value As tOrganizacia)
      SetPropertyValue(Of tOrganizacia)(NameOf(Organizacia), _Organizacia, value)
    End Set
  End Property
  Private _Organizacia As tOrganizacia
  ''' <summary>Dátum</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "Datum", "Dátum")>
  Public Property Datum As Date
    Get
      Return _datum
    End Get
    Set(ByVal value As Date)
      SetPropertyValue(Of Date)(NameOf(Datum), _datum, value)
    End Set
  End Property
  Private _datum As Date
  ''' <summary>Dátum od</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "DatumOd", "Dátum od")>
  Public Property DatumOd As Date
    Get
      Return _datumOd
    End Get
    Set(ByVal value As Date)
      SetPropertyValue(Of Date)(NameOf(DatumOd), _datumOd, value)
    End Set
  End Property
  Private _datumOd As Date
  ''' <summary>Dátum do</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "DatumDo", "Dátum do")>
  Public Property DatumDo As Date
    Get
      Return _datumDo
    End Get
    Set(ByVal value As Date)
      SetPropertyValue(Of Date)(NameOf(DatumDo), _datumDo, value)
    End Set
  End Property
  Private _datumDo As Date
  ''' <summary>Výkaz práce</summary>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "Praca", "Výkaz práce")>
  Public Property Praca As tPraca
    Get
      Return _praca
    End Get
    Set(ByVal value As tPraca)
      SetPropertyValue(Of tPraca)(NameOf(Praca), _praca, value)
    End Set
  End Property
  Private _praca As tPraca
  ''' <summary>Spolu pracovný čas (bez nadčasov)</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "PracovnyCasSpolu", "Spolu pracovný čas (bez nadčasov)")>
  Public Property PracovnyCasSpolu As Decimal
    Get
      Return _PracovnyCasSpolu
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(PracovnyCasSpolu), _PracovnyCasSpolu, value)
    End Set
  End Property
  ''' <summary>
  ''' The hour totals are plain stored Decimals, and this class computes none of them from the
  ''' others, so any relation such as OdpracovaneSpolu matching its parts depends on whoever sets
  ''' them.
  ''' </summary>
  Private _PracovnyCasSpolu As Decimal
  ''' <summary>Spolu práca nadčas</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "NadcasSpolu", "Spolu práca nadčas")>
  Public Property NadcasSpolu As Decimal
    Get
      Return _NadcasSpolu
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(NadcasSpolu), _NadcasSpolu, value)
    End Set
  End Property
  Private _NadcasSpolu As Decimal
  ''' <summary>Spolu práca cez víkend</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "Pro_tPracaPoDnoch_VikendSpolu_SpoluPracaCezVikend_Caption", "Spolu práca cez víkend")>
  Public Property VikendSpolu As Decimal
    Get
      Return _VikendSpolu
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(VikendSpolu), _VikendSpolu, value)
    End Set
  End Property
  Private _VikendSpolu As Decimal
  ''' <summary>Spolu odpracovaný čas</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "OdpracovaneSpolu", "Spolu odpracovaný čas")>
  Public Property OdpracovaneSpolu As Decimal
    Get
      Return _OdpracovaneSpolu
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(OdpracovaneSpolu), _OdpracovaneSpolu, value)
    End Set
  End Property
  Private _OdpracovaneSpolu As Decimal
  ''' <summary>Dátum začiatku</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "Pro_tPracaPoDnoch_DatumZaciatok_DatumZaciatku_Caption", "Dátum začiatku")>
  Public Property DatumZaciatok As Date
    Get
      Return _DatumZaciatok
    End Get
    Set(ByVal value As Date)
      SetPropertyValue(Of Date)(NameOf(DatumZaciatok), _DatumZaciatok, value)
    End Set
  End Property
  ''' <summary>
  ''' DatumZaciatok and DatumKoniec are separate from DatumOd and DatumDo, and no order between
  ''' start and end is enforced here.
  ''' </summary>
  Private _DatumZaciatok As Date
  ''' <summary>Dátum konca</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "Pro_tPracaPoDnoch_DatumKoniec_DatumKonca_Caption", "Dátum konca")>
  Public Property DatumKoniec As Date
    Get
      Return _DatumKoniec
    End Get
    Set(ByVal value As Date)
      SetPropertyValue(Of Date)(NameOf(DatumKoniec), _DatumKoniec, value)
    End Set
  End Property
  Private _DatumKoniec As Date
  ''' <summary>Pracovné zaradenie</summary>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "PracaZaradenie", "Pracovné zaradenie")>
  Public Property PracaZaradenie As tPracaZaradenie
    Get
      Return _PracaZaradenie
    End Get
    Set(ByVal value As tPracaZaradenie)
      SetPropertyValue(Of tPracaZaradenie)(NameOf(PracaZaradenie), _PracaZaradenie, value)
    End Set
  End Property
  Private _PracaZaradenie As tPracaZaradenie
  ''' <summary>Obedňajšia prestávka</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "ObednajsiaPrestavka", "Obedňajšia prestávka")>
  Public Property ObednajsiaPrestavka As Decimal
    Get
      Return _ObednajsiaPrestavka
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(ObednajsiaPrestavka), _ObednajsiaPrestavka, value)
    End Set
  End Property
  Private _ObednajsiaPrestavka As Decimal
  ''' <summary>Sviatok (hod.)</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "SviatokHod", "Sviatok (hod.)")>
  Public Property SviatokHod As Decimal
    Get
      Return _SviatokHod
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(SviatokHod), _SviatokHod, value)
    End Set
  End Property
  Private _SviatokHod As Decimal
  ''' <summary>Lekár (hod.)</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "LekarHod", "Lekár (hod.)")>
  Public Property LekarHod As Decimal
    Get
      Return _LekarHod
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(LekarHod), _LekarHod, value)
    End Set
  End Property
  Private _LekarHod As Decimal
  ''' <summary>Dovolenka (hod.)</summary>
  <ShowInGrid(InGrid.eZaciatok)>
  <DXDisplayName(GetType(tPracaPoDnoch), "EcoSunDataRes", "DovolenkaHod", "Dovolenka (hod.)")>
  Public Property DovolenkaHod As Decimal
    Get
      Return _DovolenkaHod
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(DovolenkaHod), _DovolenkaHod, value)
    End Set
  End Property
  Private _DovolenkaHod As Decimal

  ''' <summary>
  ''' Returns an empty string for every instance, whatever the field values.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  ''' <summary>
  ''' Created by Fields on first read and then reused by every later caller.
  ''' </summary>
  Private Shared _Fields As FieldsClass
  Public Shared ReadOnly Property Fields As FieldsClass
    Get
      If _Fields Is Nothing Then _Fields = New FieldsClass()
      Return _Fields
    End Get
  End Property
  ''' <summary>
  ''' Criteria helper: each accessor builds a fresh operand or nested FieldsClass from GetNestedName
  ''' on every call, and nothing is cached. Reference properties return the target type's
  ''' FieldsClass, so paths can be chained, for example tPracaPoDnoch.Fields.Praca for criteria on
  ''' the linked work record. Only references and dates have accessors here; the Decimal hour totals
  ''' do not.
  ''' </summary>
  Public Class FieldsClass
    Inherits XPObjectBase.FieldsClass
    ''' <summary>
    ''' The parameterless form is the one Fields uses for the root instance.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Used when another FieldsClass reaches this type through a reference property; the given name
    ''' goes to the base.
    ''' </summary>
    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    ''' <summary>
    ''' Typed as tOsoba.FieldsClass so a criterion can continue into the person's own fields.
    ''' </summary>
    ReadOnly Property Vykonal As tOsoba.FieldsClass
      Get
        Return New tOsoba.FieldsClass(GetNestedName(NameOf(Vykonal)))
      End Get
    End Property

    ReadOnly Property Organizacia As tOrganizacia.FieldsClass
      Get
        Return New tOrganizacia.FieldsClass(GetNestedName(NameOf(Organizacia)))
      End Get
    End Property

    ReadOnly Property Datum As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(NameOf(Datum)))
      End Get
    End Property

    ReadOnly Property DatumOd As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(NameOf(DatumOd)))
      End Get
    End Property

    ReadOnly Property DatumDo As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(NameOf(DatumDo)))
      End Get
    End Property

    ReadOnly Property Praca As tPraca.FieldsClass
      Get
        Return New tPraca.FieldsClass(GetNestedName(NameOf(Praca)))
      End Get
    End Property

    ReadOnly Property DatumZaciatok As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(NameOf(DatumZaciatok)))
      End Get
    End Property

    ReadOnly Property DatumKoniec As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(NameOf(DatumKoniec)))
      End Get
    End Property

    ''' <summary>
    ''' Typed as the base XPObjectBase.FieldsClass rather than a tPracaZaradenie one, so a path
    ''' through PracaZaradenie reaches only the members that base class exposes.
    ''' </summary>
    ReadOnly Property PracaZaradenie As XPObjectBase.FieldsClass
      Get
        Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(PracaZaradenie)))
      End Get
    End Property

    ''' <summary>
    ''' NameOf on the qualified outer property yields just "LogString"; the qualification points it
    ''' at tPracaPoDnoch.LogString rather than at this accessor.
    ''' </summary>
    ReadOnly Property LogString As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(NameOf(ObneDor.EcoSun.Data.tPracaPoDnoch.LogString)))
      End Get
    End Property

  End Class
End Class

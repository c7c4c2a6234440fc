' Persistent XPO classes for DDS records in payroll. tPamDDS holds an employee's DDS contract
' terms: the insurer, the contract number, a calculation method and value for the employee side
' and for the employer side, an employer minimum and a category. It is attached to an employment
' record through an association. tPamDDSVypocet stores the contribution amounts for one month and
' year, and points both to the tPamDDS they came from and to the payroll calculation that owns
' them. Each class exposes a lazily created shared Fields object whose operand properties name
' persistent members for criteria, and nested FieldsClass instances prefix those names so a
' criterion on a contribution can reach into its contract.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports System.Data.OleDb
Imports System.Xml.XPath
Imports Microsoft.VisualBasic
Imports ObneDor.Fw.Data
Imports Saxon.Api
Imports System.ComponentModel

''' <summary>
''' DDS zamestnanec
''' </summary>
<NazovTabulky("DDS zamestnanec", "DDS zamestnancov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.bezciselnika)>
<Aplikacia(eAplikaciaTyp.EcoSun_PP)>
Public Class tPamDDS
 Inherits XpoEcoSunPlatnyOdDo

#Region "Const"

 ''' <summary>
 ''' Spolocny vyraz pre vsetky DDS
 ''' </summary>
 <NonPersistent>
 Public Shared EditForm As Type

 ''' <summary>
 ''' Zoznam je spolocny pre vsetky DDS
 ''' </summary>
 <NonPersistent>
 Public Shared GridForm As Type

#End Region  'Const

#Region "Property"

 ''' <summary>
 ''' Reference to a tDDS insurer record, so XPO persists only the key of that record in this row,
 ''' not the insurer's data.
 ''' </summary>
 Private _poistovnaDDS As tDDS
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDS), "EcoSunDataRes", "PoistovnaDDS", "DDS poisťovňa")>
 Public Property PoistovnaDDS As tDDS
  Get
   Return _poistovnaDDS
  End Get
  Set(value As tDDS)
   SetPropertyValue("PoistovnaDDS", _poistovnaDDS, value)
  End Set
 End Property

 Private _cisloZmluvy As String
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDS), "EcoSunDataRes", "CisloZmluvy", "Číslo zmluvy")>
 Public Property CisloZmluvy As String
  Get
   Return _cisloZmluvy
  End Get
  Set(value As String)
   SetPropertyValue("CisloZmluvy", _cisloZmluvy, value)
  End Set
 End Property

 ''' <summary>
 ''' Employee-side settings. The method and the value are stored independently, and nothing in this
 ''' class checks one against the other, so any combination can be saved. The employer pair below
 ''' works the same way.
 ''' </summary>
 Private _sposobVypoctuZamestnanec As enumSposobVypoctuDDS
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDS), "EcoSunDataRes", "SposobVypoctuZamestnanec", "Spôsob výpočtu zamestnanec")>
 Public Property SposobVypoctuZamestnanec As enumSposobVypoctuDDS
  Get
   Return _sposobVypoctuZamestnanec
  End Get
  Set(value As enumSposobVypoctuDDS)
   SetPropertyValue("SposobVypoctuZamestnanec", _sposobVypoctuZamestnanec, value)
  End Set
 End Property

 Private _hodnotaZamestnanec As Decimal
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDS), "EcoSunDataRes", "HodnotaZamestnanec", "Hodnota zamestnanec")>
 Public Property HodnotaZamestnanec As Decimal
  Get
   Return _hodnotaZamestnanec
  End Get
  Set(value As Decimal)
   SetPropertyValue("HodnotaZamestnanec", _hodnotaZamestnanec, value)
  End Set
 End Property

 Private _sposobVypoctuZamestnavatel As enumSposobVypoctuDDS
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDS), "EcoSunDataRes", "SposobVypoctuZamestnavatel", "Spôsob výpočtu zamestnávateľ")>
 Public Property SposobVypoctuZamestnavatel As enumSposobVypoctuDDS
  Get
   Return _sposobVypoctuZamestnavatel
  End Get
  Set(value As enumSposobVypoctuDDS)
   SetPropertyValue("SposobVypoctuZamestnavatel", _sposobVypoctuZamestnavatel, value)
  End Set
 End Property

 Private _hodnotaZamestnavatel As Decimal
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDS), "EcoSunDataRes", "HodnotaZamestnavatel", "Hodnota zamestnávateľ")>
 Public Property HodnotaZamestnavatel As Decimal
  Get
   Return _hodnotaZamestnavatel
  End Get
  Set(value As Decimal)
   SetPropertyValue("HodnotaZamestnavatel", _hodnotaZamestnavatel, value)
  End Set
 End Property

 ''' <summary>
 ''' Employer minimum. It has no constant or operand in FieldsClass below, so criteria on it must
 ''' use the literal member name "MinHodnotaZamtel".
 ''' </summary>
 Private _minHodnotaZamtel As Decimal
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDS), "EcoSunDataRes", "MinHodnotaZamtel", "Min. hodnota zamestnávateľ")>
 Public Property MinHodnotaZamtel As Decimal
  Get
   Return _minHodnotaZamtel
  End Get
  Set(value As Decimal)
   SetPropertyValue("MinHodnotaZamtel", _minHodnotaZamtel, value)
  End Set
 End Property

 ''' <summary>
 ''' Enum-typed, so the stored value is the enum's underlying number. Renumbering enumKategoriaDDS
 ''' would change the meaning of rows already saved.
 ''' </summary>
 Private _kategoria As enumKategoriaDDS
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDS), "EcoSunDataRes", "Kategoria", "Kategória")>
 Public Property Kategoria As enumKategoriaDDS
  Get
   Return _kategoria
  End Get
  Set(value As enumKategoriaDDS)
   SetPropertyValue("Kategoria", _kategoria, value)
  End Set
 End Property
#End Region  'Property

#Region "Associations"

 ''' <summary>
 ''' XPO pairs this reference with the collection on tPamPracovnyPomer that declares the same
 ''' association name "PracPomer-PamDDS", so the name must match on both sides.
 ''' Persistent("PracovnyPomer") makes the database column name differ from the property name.
 ''' </summary>
 <DevExpress.Xpo.Association("PracPomer-PamDDS", GetType(tPamPracovnyPomer)), DevExpress.Xpo.Persistent("PracovnyPomer")>
 Public Property PamPracovnyPomer() As tPamPracovnyPomer
  Get
   Return _pamPracovnyPomer
  End Get
  Set(ByVal value As tPamPracovnyPomer)
   SetPropertyValue("PamPracovnyPomer", _pamPracovnyPomer, value)
  End Set
 End Property
 Private _pamPracovnyPomer As tPamPracovnyPomer

#End Region  'Associations

#Region "Code"
 ''' <summary>
 ''' Objects exist only inside a UnitOfWorkEcoSun session, which is passed to the base class that
 ''' tracks and saves them.
 ''' </summary>
 Public Sub New(ByVal session As UnitOfWorkEcoSun)
  MyBase.New(session)
 End Sub

 ''' <summary>
 ''' Returns an empty string for every record, so no record-specific text is supplied through this
 ''' override.
 ''' </summary>
 Public Overrides ReadOnly Property LogString As String
  Get
   Return String.Empty
  End Get
 End Property

#End Region  'Code

#Region "FieldsClass"
 ''' <summary>
 ''' Created on the first read and then reused. It is built without a property name, so its operands
 ''' give top-level names such as "CisloZmluvy".
 ''' </summary>
 Private Shared _Fields As FieldsClass
 Public Shared ReadOnly Property Fields() As FieldsClass
  Get
   If Object.ReferenceEquals(_Fields, Nothing) Then
    _Fields = New FieldsClass()
   End If
   Return _Fields
  End Get
 End Property
 ''' <summary>
 ''' Extends the base class helper, so operands for members inherited from XpoEcoSunPlatnyOdDo are
 ''' available next to the ones declared here.
 ''' </summary>
 Public Class FieldsClass
  Inherits XpoEcoSunPlatnyOdDo.FieldsClass

#Region "Const"

#Region "Property"
  Public Const PoistovnaDDSFieldName As String = "PoistovnaDDS"
  Public Const CisloZmluvyFieldName As String = "CisloZmluvy"
  Public Const SposobVypoctuZamestnanecFieldName As String = "SposobVypoctuZamestnanec"
  Public Const HodnotaZamestnanecFieldName As String = "HodnotaZamestnanec"
  Public Const SposobVypoctuZamestnavatelFieldName As String = "SposobVypoctuZamestnavatel"
  Public Const HodnotaZamestnavatelFieldName As String = "HodnotaZamestnavatel"
  Public Const KategoriaFieldName As String = "Kategoria"
#End Region  'Property

#End Region  'Const


  Public Sub New()
  End Sub
  ''' <summary>
  ''' Used when this class is reached through a reference from another class. The given path becomes
  ''' a prefix, so New FieldsClass("PamDDS").CisloZmluvy produces the operand "PamDDS.CisloZmluvy".
  ''' </summary>
  Public Sub New(ByVal propertyName As String)
   MyBase.New(propertyName)
  End Sub
  ''' <summary>
  ''' Each read builds a new OperandProperty, and none is cached.
  ''' </summary>
  Public ReadOnly Property PoistovnaDDS() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(PoistovnaDDSFieldName))
   End Get
  End Property
  Public ReadOnly Property CisloZmluvy() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(CisloZmluvyFieldName))
   End Get
  End Property
  Public ReadOnly Property SposobVypoctuZamestnanec() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(SposobVypoctuZamestnanecFieldName))
   End Get
  End Property
  Public ReadOnly Property HodnotaZamestnanec() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(HodnotaZamestnanecFieldName))
   End Get
  End Property
  Public ReadOnly Property SposobVypoctuZamestnavatel() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(SposobVypoctuZamestnavatelFieldName))
   End Get
  End Property
  Public ReadOnly Property HodnotaZamestnavatel() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(HodnotaZamestnavatelFieldName))
   End Get
  End Property
  Public ReadOnly Property Kategoria() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(KategoriaFieldName))
   End Get
  End Property
 End Class
#End Region  'FieldsClass

End Class  'tPamDDS


''' <summary>
''' Príspevky DDS
''' </summary>
<NazovTabulky("Príspevok DDS", "Príspevky DDS")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.bezciselnika)>
<Aplikacia(eAplikaciaTyp.EcoSun_PP)>
Public Class tPamDDSVypocet
 Inherits XpoEcoSun
 Implements iObdobie

#Region "Const"

 ''' <summary>
 ''' Spolocny vyraz pre vsetky DDS vypocty
 ''' </summary>
 <NonPersistent>
 Public Shared EditForm As Type

 ''' <summary>
 ''' Zoznam je spolocny pre vsetky DDS vypocty
 ''' </summary>
 <NonPersistent>
 Public Shared GridForm As Type

#End Region  'Const

#Region "Property"

 Private _mesiac As Integer
 ''' <summary>
 ''' Month and year are both indexed so records can be searched by period. Together they implement
 ''' iObdobie, so code that works with periods can read a contribution through that interface.
 ''' </summary>
 <DevExpress.Xpo.Indexed>
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDSVypocet), "EcoSunDataRes", "Mesiac", "Mesiac")>
 Public Property iMesiac() As Integer Implements iObdobie.iMesiac
  Get
   Return _mesiac
  End Get
  Set(value As Integer)
   SetPropertyValue("Mesiac", _mesiac, value)
  End Set
 End Property

 Private _rok As Integer
 <DevExpress.Xpo.Indexed>
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDSVypocet), "EcoSunDataRes", "Rok", "Rok")>
 Public Property iRok() As Integer Implements iObdobie.iRok
  Get
   Return _rok
  End Get
  Set(value As Integer)
   SetPropertyValue("Rok", _rok, value)
  End Set
 End Property

 ''' <summary>
 ''' Stored values only. The class derives neither amount from the base, so whatever fills the
 ''' record must set the base and both amounts itself.
 ''' </summary>
 Private _vymeriavaciZaklad As Decimal
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDSVypocet), "EcoSunDataRes", "VymeriavaciZaklad", "Vymeriavací základ")>
 Public Property VymeriavaciZaklad As Decimal
  Get
   Return _vymeriavaciZaklad
  End Get
  Set(value As Decimal)
   SetPropertyValue("VymeriavaciZaklad", _vymeriavaciZaklad, value)
  End Set
 End Property

 Private _ciastkaZamestnanec As Decimal
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDSVypocet), "EcoSunDataRes", "CiastkaZamestnanec", "Čiastka zamestnanec")>
 Public Property CiastkaZamestnanec As Decimal
  Get
   Return _ciastkaZamestnanec
  End Get
  Set(value As Decimal)
   SetPropertyValue("CiastkaZamestnanec", _ciastkaZamestnanec, value)
  End Set
 End Property

 Private _ciastkaZamestnavatel As Decimal
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDSVypocet), "EcoSunDataRes", "CiastkaZamestnavatel", "Čiastka zamestnávateľ")>
 Public Property CiastkaZamestnavatel As Decimal
  Get
   Return _ciastkaZamestnavatel
  End Get
  Set(value As Decimal)
   SetPropertyValue("CiastkaZamestnavatel", _ciastkaZamestnavatel, value)
  End Set
 End Property

 ''' <summary>
 ''' Plain reference with no Association attribute, so XPO pairs it with no collection on tPamDDS.
 ''' The contract link is kept only on this side.
 ''' </summary>
 Private _PamDDS As tPamDDS
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDSVypocet), "EcoSunDataRes", "PamDDS", "PAM DDS")>
 Public Property PamDDS As tPamDDS
  Get
   Return _PamDDS
  End Get
  Set(value As tPamDDS)
   SetPropertyValue("PamDDS", _PamDDS, value)
  End Set
 End Property

 ''' <summary>
 ''' Free text without a Size attribute, so XPO's default string length applies to the column.
 ''' </summary>
 Private _vynimkaPrispevku As String
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDDSVypocet), "EcoSunDataRes", "VynimkaPrispevku", "Výnimka príspevku")>
 Public Property VynimkaPrispevku As String
  Get
   Return _vynimkaPrispevku
  End Get
  Set(value As String)
   SetPropertyValue("VynimkaPrispevku", _vynimkaPrispevku, value)
  End Set
 End Property

#End Region  'Property

#Region "Associations"

 ''' <summary>
 ''' Owning payroll calculation. The association name must match the collection declared on
 ''' tPamMzdyVypocet, and Persistent sets the column name to "PamMzdyVypocet".
 ''' </summary>
 <DevExpress.Xpo.Association("PamMzdyVypocet-PamDDSVypocet", GetType(tPamMzdyVypocet)), Persistent("PamMzdyVypocet")>
 <DXDisplayName(GetType(tLicencieBase), "EcoSunDataRes", "PamMzdyVypocet", "PAM mzdy výpočet")>
 Public Property PamMzdyVypocet() As tPamMzdyVypocet
  Get
   Return _pamMzdyVypocet
  End Get
  Set(ByVal value As tPamMzdyVypocet)
   SetPropertyValue("PamMzdyVypocet", _pamMzdyVypocet, value)
  End Set
 End Property
 Private _pamMzdyVypocet As tPamMzdyVypocet

#End Region  'Associations

#Region "Code"
 ''' <summary>
 ''' Same session rule as tPamDDS: the record must be created inside a UnitOfWorkEcoSun.
 ''' </summary>
 Public Sub New(ByVal session As UnitOfWorkEcoSun)
  MyBase.New(session)
 End Sub

 Public Overrides ReadOnly Property LogString As String
  Get
   Return String.Empty
  End Get
 End Property

#End Region  'Code

#Region "FieldsClass"
 ''' <summary>
 ''' Separate from tPamDDS.Fields. It is created on the first read and reused afterwards.
 ''' </summary>
 Private Shared _Fields As FieldsClass
 Public Shared ReadOnly Property Fields() As FieldsClass
  Get
   If Object.ReferenceEquals(_Fields, Nothing) Then
    _Fields = New FieldsClass()
   End If
   Return _Fields
  End Get
 End Property
 ''' <summary>
 ''' Inherits XPO's base helper rather than a project helper, so only XPO's base members are added
 ''' to the ones declared here.
 ''' </summary>
 Public Class FieldsClass
  Inherits XPObjectBase.FieldsClass

#Region "Const"

#Region "Property"
  Public Const MesiacFieldName As String = "Mesiac"
  Public Const RokFieldName As String = "Rok"
  Public Const VymeriavaciZakladFieldName As String = "VymeriavaciZaklad"
  Public Const CiastkaZamestnanecFieldName As String = "CiastkaZamestnanec"
  Public Const CiastkaZamestnavatelFieldName As String = "CiastkaZamestnavatel"
  Public Const PamMzdyVypocetFieldName As String = "PamMzdyVypocet"
  Public Const PamDDSFieldName As String = "PamDDS"
  Public Const VynimkaPrispevkuFieldName As String = "VynimkaPrispevku"

#End Region  'Property

#End Region  'Const

  Public Sub New()
  End Sub
  Public Sub New(ByVal propertyName As String)
   MyBase.New(propertyName)
  End Sub
  Public ReadOnly Property Mesiac() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(MesiacFieldName))
   End Get
  End Property
  Public ReadOnly Property Rok() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(RokFieldName))
   End Get
  End Property
  Public ReadOnly Property VymeriavaciZaklad() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(VymeriavaciZakladFieldName))
   End Get
  End Property
  Public ReadOnly Property CiastkaZamestnanec() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(CiastkaZamestnanecFieldName))
   End Get
  End Property
  Public ReadOnly Property CiastkaZamestnavatel() As OperandProperty
   Get
    Return New OperandProperty(GetNestedName(CiastkaZamestnavatelFieldName))
   End Get
  End Property
  ''' <summary>
  ''' Returns a nested helper rather than an operand, so criteria can go through the reference. For
  ''' example, Fields.PamMzdyVypocet.&lt;member&gt; produces "PamMzdyVypocet.&lt;member&gt;".
  ''' </summary>
  Public ReadOnly Property PamMzdyVypocet() As tPamMzdyVypocet.FieldsClass
   Get
    Return New tPamMzdyVypocet.FieldsClass(GetNestedName(PamMzdyVypocetFieldName))
   End Get
  End Property
  ''' <summary>
  ''' Lets criteria filter contributions by their contract's terms. For example,
  ''' Fields.PamDDS.HodnotaZamestnanec produces the operand "PamDDS.HodnotaZamestnanec".
  ''' </summary>
  Public ReadOnly Property PamDDS() As tPamDDS.FieldsClass
   Get
    Return New tPamDDS.FieldsClass(GetNestedName(PamDDSFieldName))
   End Get
  End Property
  Public ReadOnly Property VynimkaPrispevku() As tPamMzdyVypocet.FieldsClass
   Get
    Return New tPamMzdyVypocet.FieldsClass(GetNestedName(VynimkaPrispevkuFieldName))
   End Get
  End Property
 End Class
#End Region  'FieldsClass

End Class  'tPamDDSVypocet

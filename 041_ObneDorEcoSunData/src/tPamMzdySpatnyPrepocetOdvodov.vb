' Stores one XPO record per employment relation (PracovnyPomer) and month/year pair: sixteen Old
' contribution amounts with sixteen New counterparts, old and new ZdravotnyStav values, the change
' date DatumZmeny, and fourteen single Vymeriavaci/Vymer values. Every setter goes through
' SetPropertyValue so the owning session tracks changes, and no property computes or validates
' anything, so callers must fill matching Old/New pairs themselves. A named association links each
' record to one tPamMzdyVypocet. The nested FieldsClass, reached through the lazily created shared
' Fields object, supplies field-name strings and DevExpress criteria operands for querying this
' table.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.FunkcieDatabazy

''' <summary>
''' Spätný prepočet odvodov
''' </summary>
<NazovTabulky("Spätný prepočet odvodu", "Spätné prepočty odvodov"),
  TypTabulky(TypTabulkyAttribute.Ciselnik.NieSystemovyCiselnik),
  Aplikacia(eAplikaciaTyp.EcoSunDX)>
Public Class tPamMzdySpatnyPrepocetOdvodov : Inherits XpoEcoSun

  ''' <summary>
  ''' Shared by every instance and marked NonPersistent, so XPO maps no column for it; this class
  ''' only declares it, so it stays Nothing until some caller assigns a form type.
  ''' </summary>
  <NonPersistent()> Public Shared EditForm As System.Type
  ''' <summary>
  ''' Like EditForm, a single value for the whole type: assigning it through one record changes it
  ''' for all records of this class.
  ''' </summary>
  <NonPersistent()> Public Shared GridForm As System.Type

  ''' <summary>
  ''' A record cannot be created without a session; handing it to XpoEcoSun ties the object to that
  ''' session, which tracks its property changes and decides when it is written.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Backing field for Mesiac; 0 on a new record, and the setter accepts any Int32, so a value
  ''' outside 1 to 12 is stored as given.
  ''' </summary>
  Private _Mesiac As Int32
  ''' <summary>
  ''' Indexed without arguments gives Mesiac its own single-column index; Rok and DatumZmeny get
  ''' separate ones, so no composite month-year index is created here.
  ''' </summary>
  <Indexed(), ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "Mesiac", "Mesiac")>
  Public Property Mesiac As Int32
    Get
      Return _Mesiac
    End Get
    Set(value As Int32)
      ' SetPropertyValue writes into the backing field by reference and raises the change
      ' notification that marks the object modified; assigning _Mesiac directly would skip that
      ' and the change would not be saved.
      SetPropertyValue(Of Int32)("Mesiac", _Mesiac, value)
    End Set
  End Property

  ''' <summary>
  ''' Backing field for Rok, 0 until assigned; together with Mesiac it places the record in a
  ''' period, but nothing here checks that the pair is a valid month of a valid year.
  ''' </summary>
  Private _Rok As Int32
  <Indexed(), ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "Rok", "Rok")>
  Public Property Rok As Int32
    Get
      Return _Rok
    End Get
    Set(value As Int32)
      ' The name string passed here must stay equal to the property name, because it is what the
      ' change notification reports; renaming the property without it breaks change tracking for
      ' Rok.
      SetPropertyValue(Of Int32)("Rok", _Rok, value)
    End Set
  End Property

  ''' <summary>
  ''' Reference to the employment relation the record belongs to; Nothing on a new record until
  ''' assigned.
  ''' </summary>
  Private _pracovnyPomer As tPamPracovnyPomer
  ''' <summary>
  ''' No Association attribute, so XPO keeps this as a one-way reference stored as a key column and
  ''' tPamPracovnyPomer gets no collection of these records.
  ''' </summary>
  <ShowInGrid(InGrid.Medzi), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer")>
  Public Property PracovnyPomer As tPamPracovnyPomer
    Get
      Return _pracovnyPomer
    End Get
    Set(value As tPamPracovnyPomer)
      ' Replacing the relation only swaps the reference; none of the stored amounts are
      ' recalculated.
      SetPropertyValue(Of tPamPracovnyPomer)("PracovnyPomer", _pracovnyPomer, value)
    End Set
  End Property

  ''' <summary>
  ''' On a new record this holds Date.MinValue (1 January of year 1) until assigned, so filters by
  ''' DatumZmeny will also meet that value for records never given a date.
  ''' </summary>
  Private _DatumZmeny As Date
  ''' <summary>
  ''' Indexed, so lookups by change date can use their own index independently of Mesiac and Rok.
  ''' </summary>
  <Indexed(), ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "DatumZmeny", "Dátum zmeny")>
  Public Property DatumZmeny As Date
    Get
      Return _DatumZmeny
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("DatumZmeny", _DatumZmeny, value)
    End Set
  End Property

  ''' <summary>
  ''' Status before the change; XPO stores enum values as their underlying integer by default, so
  ''' renumbering enumZdravotnyStav would change the meaning of rows already saved.
  ''' </summary>
  Private _ZdravotnyStavOld As enumZdravotnyStav
  ''' <summary>
  ''' Of the two status columns only this one is Indexed; ZdravotnyStavNew has no index.
  ''' </summary>
  <Indexed(), ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "ZdravotnyStavOld", "Zdr. stav pôvodný")>
  Public Property ZdravotnyStavOld As enumZdravotnyStav
    Get
      Return _ZdravotnyStavOld
    End Get
    Set(value As enumZdravotnyStav)
      SetPropertyValue(Of enumZdravotnyStav)("ZdravotnyStavOld", _ZdravotnyStavOld, value)
    End Set
  End Property

  ''' <summary>
  ''' Status after the change, paired with ZdravotnyStavOld; the record does not check that the two
  ''' differ, so equal values are stored as given.
  ''' </summary>
  Private _ZdravotnyStavNew As enumZdravotnyStav
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "ZdravotnyStavNew", "Zdr. stav nový")>
  Public Property ZdravotnyStavNew As enumZdravotnyStav
    Get
      Return _ZdravotnyStavNew
    End Get
    Set(value As enumZdravotnyStav)
      SetPropertyValue(Of enumZdravotnyStav)("ZdravotnyStavNew", _ZdravotnyStavNew, value)
    End Set
  End Property

  ''' <summary>
  ''' First of the sixteen Old amounts; each has a New property with the same stem, and all are
  ''' Decimal values that default to 0, so an amount never filled cannot be told apart from a real
  ''' zero.
  ''' </summary>
  Private _ZdravPoistZamestnavatelOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "ZdravPoistZamestnavatelOld", "ZP zamestnávateľ pôvodné")>
  Public Property ZdravPoistZamestnavatelOld As Decimal
    Get
      Return _ZdravPoistZamestnavatelOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("ZdravPoistZamestnavatelOld", _ZdravPoistZamestnavatelOld, value)
    End Set
  End Property

  ''' <summary>
  ''' Employee side of the same contribution as ZdravPoistZamestnavatelOld; employer and employee
  ''' parts are separate columns and no total is stored.
  ''' </summary>
  Private _ZdravPoistZamestnanecOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "ZdravPoistZamestnanecOld", "ZP zamestnanec pôvodné")>
  Public Property ZdravPoistZamestnanecOld As Decimal
    Get
      Return _ZdravPoistZamestnanecOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("ZdravPoistZamestnanecOld", _ZdravPoistZamestnanecOld, value)
    End Set
  End Property

  ''' <summary>
  ''' A third ZP amount kept apart from the regular employee part; its counterpart is
  ''' ZdravPoistZamestnanecDivNew.
  ''' </summary>
  Private _ZdravPoistZamestnanecDivOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "ZdravPoistZamestnanecDivOld", "ZP zamestnanec divid. pôvodné")>
  Public Property ZdravPoistZamestnanecDivOld As Decimal
    Get
      Return _ZdravPoistZamestnanecDivOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("ZdravPoistZamestnanecDivOld", _ZdravPoistZamestnanecDivOld, value)
    End Set
  End Property

  ''' <summary>
  ''' NP starts the pattern used by NP, SP, IP and PvN: one Zamestnavatel column and one Zamestnanec
  ''' column, each with an Old and a New form.
  ''' </summary>
  Private _NpOdvodZamestnavatelOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "NpOdvodZamestnavatelOld", "NP zamestnávateľ pôvodné")>
  Public Property NpOdvodZamestnavatelOld As Decimal
    Get
      Return _NpOdvodZamestnavatelOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("NpOdvodZamestnavatelOld", _NpOdvodZamestnavatelOld, value)
    End Set
  End Property

  ''' <summary>
  ''' Set independently of NpOdvodZamestnavatelOld, so one side can change while the other keeps its
  ''' value.
  ''' </summary>
  Private _NpOdvodZamestnanecOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "NpOdvodZamestnanecOld", "NP zamestnanec pôvodné")>
  Public Property NpOdvodZamestnanecOld As Decimal
    Get
      Return _NpOdvodZamestnanecOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("NpOdvodZamestnanecOld", _NpOdvodZamestnanecOld, value)
    End Set
  End Property

  ''' <summary>
  ''' SP employer side; like the other amounts it is only stored, never derived from the
  ''' VymerZakladSPZamestnavatel value.
  ''' </summary>
  Private _SpOdvodZamestnavatelOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "SpOdvodZamestnavatelOld", "SP zamestnávateľ pôvodné")>
  Public Property SpOdvodZamestnavatelOld As Decimal
    Get
      Return _SpOdvodZamestnavatelOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("SpOdvodZamestnavatelOld", _SpOdvodZamestnavatelOld, value)
    End Set
  End Property

  ''' <summary>
  ''' SP employee side, paired with VymeriavaciZakladSPZamestnanec among the single values.
  ''' </summary>
  Private _SpOdvodZamestnanecOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "SpOdvodZamestnanecOld", "SP zamestnanec pôvodné")>
  Public Property SpOdvodZamestnanecOld As Decimal
    Get
      Return _SpOdvodZamestnanecOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("SpOdvodZamestnanecOld", _SpOdvodZamestnanecOld, value)
    End Set
  End Property

  ''' <summary>
  ''' The backing field begins with a lower-case letter while the property and the name given to
  ''' SetPropertyValue are OspOdvodZamestnanecOld; OSP has only an employee side in this record.
  ''' </summary>
  Private _ospOdvodZamestnanecOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "OspOdvodZamestnanecOld", "OSP zamestnanec pôvodné")>
  Public Property OspOdvodZamestnanecOld As Decimal
    Get
      Return _ospOdvodZamestnanecOld
    End Get
    Set(value As Decimal)
      ' The string must match the property name, not the backing field name
      ' _ospOdvodZamestnanecOld.
      SetPropertyValue(Of Decimal)("OspOdvodZamestnanecOld", _ospOdvodZamestnanecOld, value)
    End Set
  End Property

  ''' <summary>
  ''' IP employer side, same shape as the NP and SP pairs.
  ''' </summary>
  Private _IpOdvodZamestnavatelOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "IpOdvodZamestnavatelOld", "IP zamestnávateľ pôvodné")>
  Public Property IpOdvodZamestnavatelOld As Decimal
    Get
      Return _IpOdvodZamestnavatelOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("IpOdvodZamestnavatelOld", _IpOdvodZamestnavatelOld, value)
    End Set
  End Property

  ''' <summary>
  ''' IP employee side; its counterpart is IpOdvodZamestnanecNew.
  ''' </summary>
  Private _IpOdvodZamestnanecOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "IpOdvodZamestnanecOld", "IP zamestnanec pôvodné")>
  Public Property IpOdvodZamestnanecOld As Decimal
    Get
      Return _IpOdvodZamestnanecOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("IpOdvodZamestnanecOld", _IpOdvodZamestnanecOld, value)
    End Set
  End Property

  ''' <summary>
  ''' PvN employer side; PvN is the last kind with both an employer and an employee column.
  ''' </summary>
  Private _PvnOdvodZamestnavatelOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "PvnOdvodZamestnavatelOld", "PvN zamestnávateľ pôvodné")>
  Public Property PvnOdvodZamestnavatelOld As Decimal
    Get
      Return _PvnOdvodZamestnavatelOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("PvnOdvodZamestnavatelOld", _PvnOdvodZamestnavatelOld, value)
    End Set
  End Property

  ''' <summary>
  ''' PvN employee side, paired with VymeriavaciZakladPvNZamestnanec among the single values.
  ''' </summary>
  Private _PvnOdvodZamestnanecOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "PvnOdvodZamestnanecOld", "PvN zamestnanec pôvodné")>
  Public Property PvnOdvodZamestnanecOld As Decimal
    Get
      Return _PvnOdvodZamestnanecOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("PvnOdvodZamestnanecOld", _PvnOdvodZamestnanecOld, value)
    End Set
  End Property

  ''' <summary>
  ''' From PFP on, the Old amounts have only an employer side: PFP, ÚP, GP and RFS each have a
  ''' single Zamestnavatel column.
  ''' </summary>
  Private _PfpOdvodZamestnavatelOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "PfpOdvodZamestnavatelOld", "PFP zamestnávateľ pôvodné")>
  Public Property PfpOdvodZamestnavatelOld As Decimal
    Get
      Return _PfpOdvodZamestnavatelOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("PfpOdvodZamestnavatelOld", _PfpOdvodZamestnavatelOld, value)
    End Set
  End Property

  ''' <summary>
  ''' Employer-only amount; its counterpart is UpOdvodZamestnavatelNew.
  ''' </summary>
  Private _UpOdvodZamestnavatelOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "UpOdvodZamestnavatelOld", "ÚP zamestnávateľ pôvodné")>
  Public Property UpOdvodZamestnavatelOld As Decimal
    Get
      Return _UpOdvodZamestnavatelOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("UpOdvodZamestnavatelOld", _UpOdvodZamestnavatelOld, value)
    End Set
  End Property

  ''' <summary>
  ''' Employer-only GP amount, paired with GpOdvodZamestnavatelNew.
  ''' </summary>
  Private _GpOdvodZamestnavatelOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "GpOdvodZamestnavatelOld", "GP zamestnávateľ pôvodné")>
  Public Property GpOdvodZamestnavatelOld As Decimal
    Get
      Return _GpOdvodZamestnavatelOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("GpOdvodZamestnavatelOld", _GpOdvodZamestnavatelOld, value)
    End Set
  End Property

  ''' <summary>
  ''' Last of the Old amounts; employer-only like PFP, ÚP and GP.
  ''' </summary>
  Private _RfsOdvodZamestnavatelOld As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "RfsOdvodZamestnavatelOld", "RFS zamestnávateľ pôvodné")>
  Public Property RfsOdvodZamestnavatelOld As Decimal
    Get
      Return _RfsOdvodZamestnavatelOld
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("RfsOdvodZamestnavatelOld", _RfsOdvodZamestnavatelOld, value)
    End Set
  End Property

  ''' <summary>
  ''' The New set mirrors the Old set property by property; the record stores no difference, so a
  ''' caller derives it, e.g. ZdravPoistZamestnavatelOld 100.00 and ZdravPoistZamestnavatelNew
  ''' 110.00 give a change of 10.00.
  ''' </summary>
  Private _ZdravPoistZamestnavatelNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "ZdravPoistZamestnavatelNew", "ZP zamestnaváteľ nové")>
  Public Property ZdravPoistZamestnavatelNew As Decimal
    Get
      Return _ZdravPoistZamestnavatelNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("ZdravPoistZamestnavatelNew", _ZdravPoistZamestnavatelNew, value)
    End Set
  End Property

  ''' <summary>
  ''' Employee ZP amount after the change; compare with ZdravPoistZamestnanecOld, not with the Div
  ''' variant.
  ''' </summary>
  Private _ZdravPoistZamestnanecNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "ZdravPoistZamestnanecNew", "ZP zamestnanec nové")>
  Public Property ZdravPoistZamestnanecNew As Decimal
    Get
      Return _ZdravPoistZamestnanecNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("ZdravPoistZamestnanecNew", _ZdravPoistZamestnanecNew, value)
    End Set
  End Property

  ''' <summary>
  ''' New value of the separate ZP employee amount; kept apart from ZdravPoistZamestnanecNew, so the
  ''' two must be added by the caller if a combined employee figure is wanted.
  ''' </summary>
  Private _ZdravPoistZamestnanecDivNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "ZdravPoistZamestnanecDivNew", "ZP zamestnanec divid. nové")>
  Public Property ZdravPoistZamestnanecDivNew As Decimal
    Get
      Return _ZdravPoistZamestnanecDivNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("ZdravPoistZamestnanecDivNew", _ZdravPoistZamestnanecDivNew, value)
    End Set
  End Property

  ''' <summary>
  ''' NP employer side after the change; default 0 means a record saved without it shows the whole
  ''' Old value as a drop to zero.
  ''' </summary>
  Private _NpOdvodZamestnavatelNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "NpOdvodZamestnavatelNew", "NP zamestnávateľ nové")>
  Public Property NpOdvodZamestnavatelNew As Decimal
    Get
      Return _NpOdvodZamestnavatelNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("NpOdvodZamestnavatelNew", _NpOdvodZamestnavatelNew, value)
    End Set
  End Property

  ''' <summary>
  ''' NP employee side after the change.
  ''' </summary>
  Private _NpOdvodZamestnanecNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "NpOdvodZamestnanecNew", "NP zamestnanec nové")>
  Public Property NpOdvodZamestnanecNew As Decimal
    Get
      Return _NpOdvodZamestnanecNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("NpOdvodZamestnanecNew", _NpOdvodZamestnanecNew, value)
    End Set
  End Property

  ''' <summary>
  ''' SP employer side after the change.
  ''' </summary>
  Private _SpOdvodZamestnavatelNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "SpOdvodZamestnavatelNew", "SP zamestnávateľ nové")>
  Public Property SpOdvodZamestnavatelNew As Decimal
    Get
      Return _SpOdvodZamestnavatelNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("SpOdvodZamestnavatelNew", _SpOdvodZamestnavatelNew, value)
    End Set
  End Property

  ''' <summary>
  ''' SP employee side after the change.
  ''' </summary>
  Private _SpOdvodZamestnanecNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "SpOdvodZamestnanecNew", "SP zamestnanec nové")>
  Public Property SpOdvodZamestnanecNew As Decimal
    Get
      Return _SpOdvodZamestnanecNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("SpOdvodZamestnanecNew", _SpOdvodZamestnanecNew, value)
    End Set
  End Property

  ''' <summary>
  ''' As with the Old OSP amount, the backing field starts in lower case while the property name
  ''' does not.
  ''' </summary>
  Private _ospOdvodZamestnanecNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "OspOdvodZamestnanecNew", "OSP zamestnanec nové")>
  Public Property OspOdvodZamestnanecNew As Decimal
    Get
      Return _ospOdvodZamestnanecNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("OspOdvodZamestnanecNew", _ospOdvodZamestnanecNew, value)
    End Set
  End Property

  ''' <summary>
  ''' IP employer side after the change.
  ''' </summary>
  Private _IpOdvodZamestnavatelNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "IpOdvodZamestnavatelNew", "IP zamestnávateľ nové")>
  Public Property IpOdvodZamestnavatelNew As Decimal
    Get
      Return _IpOdvodZamestnavatelNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("IpOdvodZamestnavatelNew", _IpOdvodZamestnavatelNew, value)
    End Set
  End Property

  ''' <summary>
  ''' IP employee side after the change.
  ''' </summary>
  Private _IpOdvodZamestnanecNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "IpOdvodZamestnanecNew", "IP zamestnanec nové")>
  Public Property IpOdvodZamestnanecNew As Decimal
    Get
      Return _IpOdvodZamestnanecNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("IpOdvodZamestnanecNew", _IpOdvodZamestnanecNew, value)
    End Set
  End Property

  ''' <summary>
  ''' PvN employer side after the change.
  ''' </summary>
  Private _PvnOdvodZamestnavatelNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "PvnOdvodZamestnavatelNew", "PvN zamestnávateľ nové")>
  Public Property PvnOdvodZamestnavatelNew As Decimal
    Get
      Return _PvnOdvodZamestnavatelNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("PvnOdvodZamestnavatelNew", _PvnOdvodZamestnavatelNew, value)
    End Set
  End Property

  ''' <summary>
  ''' PvN employee side after the change; last New amount that has an employee side.
  ''' </summary>
  Private _PvnOdvodZamestnanecNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "PvnOdvodZamestnanecNew", "PvN zamestnanec nové")>
  Public Property PvnOdvodZamestnanecNew As Decimal
    Get
      Return _PvnOdvodZamestnanecNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("PvnOdvodZamestnanecNew", _PvnOdvodZamestnanecNew, value)
    End Set
  End Property

  ''' <summary>
  ''' PFP employer-only amount after the change.
  ''' </summary>
  Private _PfpOdvodZamestnavatelNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "PfpOdvodZamestnavatelNew", "PFP zamestnávateľ nové")>
  Public Property PfpOdvodZamestnavatelNew As Decimal
    Get
      Return _PfpOdvodZamestnavatelNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("PfpOdvodZamestnavatelNew", _PfpOdvodZamestnavatelNew, value)
    End Set
  End Property

  ''' <summary>
  ''' ÚP employer-only amount after the change; compared against UpOdvodZamestnavatelOld.
  ''' </summary>
  Private _UpOdvodZamestnavatelNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "UpOdvodZamestnavatelNew", "ÚP zamestnávateľ pôvodné")>
  Public Property UpOdvodZamestnavatelNew As Decimal
    Get
      Return _UpOdvodZamestnavatelNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("UpOdvodZamestnavatelNew", _UpOdvodZamestnavatelNew, value)
    End Set
  End Property

  ''' <summary>
  ''' GP employer-only amount after the change.
  ''' </summary>
  Private _GpOdvodZamestnavatelNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "GpOdvodZamestnavatelNew", "GP zamestnávateľ nové")>
  Public Property GpOdvodZamestnavatelNew As Decimal
    Get
      Return _GpOdvodZamestnavatelNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("GpOdvodZamestnavatelNew", _GpOdvodZamestnavatelNew, value)
    End Set
  End Property

  ''' <summary>
  ''' Last of the New amounts; RFS has only an employer side.
  ''' </summary>
  Private _RfsOdvodZamestnavatelNew As Decimal
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "RfsOdvodZamestnavatelNew", "RFS zamestnávateľ nové")>
  Public Property RfsOdvodZamestnavatelNew As Decimal
    Get
      Return _RfsOdvodZamestnavatelNew
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("RfsOdvodZamestnavatelNew", _RfsOdvodZamestnavatelNew, value)
    End Set
  End Property

  ''' <summary>
  ''' From here the Vymeriavaci/Vymer values have no Old/New split: each is stored once per record,
  ''' so one value serves both the Old and New amounts of its kind.
  ''' </summary>
  Private _VymeriavaciZakladZP As Decimal
  ''' <summary>
  ''' The resource key given to DXDisplayName is VymeriavaciZakladZPZamestnanec, not the property
  ''' name; a single ZP value exists, with no separate employer and employee sides.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymeriavaciZakladZPZamestnanec", "VZ pre ZP")>
  Public Property VymeriavaciZakladZP As Decimal
    Get
      Return _VymeriavaciZakladZP
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymeriavaciZakladZP", _VymeriavaciZakladZP, value)
    End Set
  End Property

  Private _VymeriavaciZakladNPZamestnanec As Decimal
  ''' <summary>
  ''' Overloads only matters if a base class declares a member with the same name and signature;
  ''' otherwise this is an ordinary persistent Decimal like the others.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymeriavaciZakladNPZamestnanec", "VZ NP zamestnanec")>
  Public Overloads Property VymeriavaciZakladNPZamestnanec As Decimal
    Get
      Return _VymeriavaciZakladNPZamestnanec
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymeriavaciZakladNPZamestnanec", _VymeriavaciZakladNPZamestnanec, value)
    End Set
  End Property

  Private _VymerZakladNPZamestnavatel As Decimal
  ''' <summary>
  ''' Employer-side NP value, kept separately from the employee-side one, so the two sides can hold
  ''' different figures.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymerZakladNPZamestnavatel", "VZ NP zamestnávateľ")>
  Public Overloads Property VymerZakladNPZamestnavatel As Decimal
    Get
      Return _VymerZakladNPZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymerZakladNPZamestnavatel", _VymerZakladNPZamestnavatel, value)
    End Set
  End Property

  Private _VymeriavaciZakladSPZamestnanec As Decimal
  ''' <summary>
  ''' Employee-side SP value.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymeriavaciZakladSPZamestnanec", "VZ SP zamestnanec")>
  Public Overloads Property VymeriavaciZakladSPZamestnanec As Decimal
    Get
      Return _VymeriavaciZakladSPZamestnanec
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymeriavaciZakladSPZamestnanec", _VymeriavaciZakladSPZamestnanec, value)
    End Set
  End Property

  Private _VymerZakladSPZamestnavatel As Decimal
  ''' <summary>
  ''' Employer-side SP value.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymerZakladSPZamestnavatel", "VZ SP zamestnávateľ")>
  Public Overloads Property VymerZakladSPZamestnavatel As Decimal
    Get
      Return _VymerZakladSPZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymerZakladSPZamestnavatel", _VymerZakladSPZamestnavatel, value)
    End Set
  End Property

  Private _VZOSPZamestnanec As Decimal
  ''' <summary>
  ''' Employee-side VZOSP value, matching OSP, which has only employee-side amounts.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VZOSPZamestnanec", "VZ SP zamestnanec")>
  Public Property VZOSPZamestnanec As Decimal
    Get
      Return _VZOSPZamestnanec
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VZOSPZamestnanec", _VZOSPZamestnanec, value)
    End Set
  End Property

  Private _VymeriavaciZakladIPZamestnanec As Decimal
  ''' <summary>
  ''' Employee-side IP value.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymeriavaciZakladIPZamestnanec", "VZ IP zamestnanec")>
  Public Overloads Property VymeriavaciZakladIPZamestnanec As Decimal
    Get
      Return _VymeriavaciZakladIPZamestnanec
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymeriavaciZakladIPZamestnanec", _VymeriavaciZakladIPZamestnanec, value)
    End Set
  End Property

  Private _VymerZakladIPZamestnavatel As Decimal
  ''' <summary>
  ''' Employer-side IP value.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymerZakladIPZamestnavatel", "VZ IP zamestnávateľ")>
  Public Overloads Property VymerZakladIPZamestnavatel As Decimal
    Get
      Return _VymerZakladIPZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymerZakladIPZamestnavatel", _VymerZakladIPZamestnavatel, value)
    End Set
  End Property

  Private _VymeriavaciZakladPvNZamestnanec As Decimal
  ''' <summary>
  ''' Employee-side PvN value.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymeriavaciZakladPvNZamestnanec", "VZ PvN zamestnanec")>
  Public Overloads Property VymeriavaciZakladPvNZamestnanec As Decimal
    Get
      Return _VymeriavaciZakladPvNZamestnanec
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymeriavaciZakladPvNZamestnanec", _VymeriavaciZakladPvNZamestnanec, value)
    End Set
  End Property

  Private _VymerZakladPvNZamestnavatel As Decimal
  ''' <summary>
  ''' Employer-side PvN value; from here on only employer-side values follow, matching the
  ''' employer-only amounts.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymerZakladPvNZamestnavatel", "VZ PvN zamestnávateľ")>
  Public Overloads Property VymerZakladPvNZamestnavatel As Decimal
    Get
      Return _VymerZakladPvNZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymerZakladPvNZamestnavatel", _VymerZakladPvNZamestnavatel, value)
    End Set
  End Property

  Private _VymerZakladPfpZamestnavatel As Decimal
  ''' <summary>
  ''' Employer-side PFP value.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymerZakladPfpZamestnavatel", "VZ PFP zamestnávateľ")>
  Public Overloads Property VymerZakladPfpZamestnavatel As Decimal
    Get
      Return _VymerZakladPfpZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymerZakladPfpZamestnavatel", _VymerZakladPfpZamestnavatel, value)
    End Set
  End Property

  Private _VymerZakladUPZamestnavatel As Decimal
  ''' <summary>
  ''' Employer-side ÚP value.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymerZakladUPZamestnavatel", "VZ UP zamestnávateľ")>
  Public Overloads Property VymerZakladUPZamestnavatel As Decimal
    Get
      Return _VymerZakladUPZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymerZakladUPZamestnavatel", _VymerZakladUPZamestnavatel, value)
    End Set
  End Property

  Private _VymerZakladGPZamestnavatel As Decimal
  ''' <summary>
  ''' Employer-side GP value.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymerZakladGPZamestnavatel", "VZ GP zamestnávateľ")>
  Public Overloads Property VymerZakladGPZamestnavatel As Decimal
    Get
      Return _VymerZakladGPZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymerZakladGPZamestnavatel", _VymerZakladGPZamestnavatel, value)
    End Set
  End Property

  Private _VymerZakladRFSZamestnavatel As Decimal
  ''' <summary>
  ''' Employer-side RFS value, last of the fourteen single values.
  ''' </summary>
  <ShowInGrid(), DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "VymerZakladRFSZamestnavatel", "VZ RFS zamestnávateľ")>
  Public Overloads Property VymerZakladRFSZamestnavatel As Decimal
    Get
      Return _VymerZakladRFSZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VymerZakladRFSZamestnavatel", _VymerZakladRFSZamestnavatel, value)
    End Set
  End Property

  ''' <summary>
  ''' Log text is only the month number, e.g. Mesiac 3 gives "3"; Rok and PracovnyPomer are left
  ''' out, so records for the same month in different years or relations log identically.
  ''' </summary>
  Overrides ReadOnly Property LogString As String
    Get
      Return Mesiac.ToString
    End Get
  End Property

  ''' <summary>
  ''' Parent calculation record; XPO pairs this reference with a collection on tPamMzdyVypocet only
  ''' if the association name there is exactly the same string.
  ''' </summary>
  Private _pamMzdyVypocet As tPamMzdyVypocet
  ''' <summary>
  ''' Persistent fixes the column name to PamMzdyVypocet, so renaming the property does not rename
  ''' the database column.
  ''' </summary>
  <Association("PamMzdyVypocet-PamMzdySpatnyPrepocetOdvodov", GetType(tPamMzdyVypocet)),
  Persistent("PamMzdyVypocet"),
  DXDisplayName(GetType(tPamMzdySpatnyPrepocetOdvodov), "EcoSunDataRes", "PamMzdyVypocet", "PAM mzdy výpočet")>
  Public Property PamMzdyVypocet As tPamMzdyVypocet
    Get
      Return _pamMzdyVypocet
    End Get
    Set(value As tPamMzdyVypocet)
      ' Going through SetPropertyValue lets XPO keep the associated collection on the parent side
      ' in step when it is loaded.
      SetPropertyValue(Of tPamMzdyVypocet)("PamMzdyVypocet", _pamMzdyVypocet, value)
    End Set
  End Property

#Region "Typovane fieldy"

  ''' <summary>
  ''' Created on first access to Fields and reused afterwards; one object serves the whole type.
  ''' </summary>
  Private Shared _Fields As FieldsClass

  Public Shared ReadOnly Property Fields As FieldsClass
    Get
      ' The check runs on every access, but a FieldsClass is built only when none exists yet;
      ' later calls return the same object.
      If ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass
      End If
      Return _Fields
    End Get
  End Property

  ''' <summary>
  ''' Derives from tOrganizacia.FieldsClass, so the base constructors and members come from there;
  ''' GetNestedName is not defined in this class.
  ''' </summary>
  Public Class FieldsClass : Inherits tOrganizacia.FieldsClass
    ''' <summary>
    ''' Const strings equal to the property names; a Const is compiled into callers, so changing one
    ''' needs those callers rebuilt, and each must stay equal to its property name.
    ''' </summary>
    Public Const MesiacFieldName As String = "Mesiac"
    Public Const RokFieldName As String = "Rok"
    Public Const DatumZmenyFieldName As String = "DatumZmeny"
    Public Const ZdravotnyStavOldFieldName As String = "ZdravotnyStavOld"
    Public Const ZdravotnyStavNewFieldName As String = "ZdravotnyStavNew"

    ''' <summary>
    ''' The order differs from the property order (Div before the plain employee amount), but only
    ''' the string values matter.
    ''' </summary>
    Public Const ZdravPoistZamestnavatelOldFieldName As String = "ZdravPoistZamestnavatelOld"
    Public Const ZdravPoistZamestnanecDivOldFieldName As String = "ZdravPoistZamestnanecDivOld"
    Public Const ZdravPoistZamestnanecOldFieldName As String = "ZdravPoistZamestnanecOld"
    Public Const NpOdvodZamestnavatelOldFieldName As String = "NpOdvodZamestnavatelOld"
    Public Const NpOdvodZamestnanecOldFieldName As String = "NpOdvodZamestnanecOld"
    Public Const SpOdvodZamestnavatelOldFieldName As String = "SpOdvodZamestnavatelOld"
    Public Const SpOdvodZamestnanecOldFieldName As String = "SpOdvodZamestnanecOld"
    Public Const IpOdvodZamestnanecOldFieldName As String = "IpOdvodZamestnanecOld"
    Public Const IpOdvodZamestnavatelOldFieldName As String = "IpOdvodZamestnavatelOld"
    Public Const PvnOdvodZamestnavatelOldFieldName As String = "PvnOdvodZamestnavatelOld"
    Public Const PvnOdvodZamestnanecOldFieldName As String = "PvnOdvodZamestnanecOld"
    Public Const UpOdvodZamestnavatelOldFieldName As String = "UpOdvodZamestnavatelOld"
    Public Const GpOdvodZamestnavatelOldFieldName As String = "GpOdvodZamestnavatelOld"
    Public Const RfsOdvodZamestnavatelOldFieldName As String = "RfsOdvodZamestnavatelOld"

    ''' <summary>
    ''' New-amount names, mirroring the Old list one to one.
    ''' </summary>
    Public Const ZdravPoistZamestnavatelNewFieldName As String = "ZdravPoistZamestnavatelNew"
    Public Const ZdravPoistZamestnanecDivNewFieldName As String = "ZdravPoistZamestnanecDivNew"
    Public Const ZdravPoistZamestnanecNewFieldName As String = "ZdravPoistZamestnanecNew"
    Public Const NpOdvodZamestnavatelNewFieldName As String = "NpOdvodZamestnavatelNew"
    Public Const NpOdvodZamestnanecNewFieldName As String = "NpOdvodZamestnanecNew"
    Public Const SpOdvodZamestnavatelNewFieldName As String = "SpOdvodZamestnavatelNew"
    Public Const SpOdvodZamestnanecNewFieldName As String = "SpOdvodZamestnanecNew"
    Public Const IpOdvodZamestnanecNewFieldName As String = "IpOdvodZamestnanecNew"
    Public Const IpOdvodZamestnavatelNewFieldName As String = "IpOdvodZamestnavatelNew"
    Public Const PvnOdvodZamestnavatelNewFieldName As String = "PvnOdvodZamestnavatelNew"
    Public Const PvnOdvodZamestnanecNewFieldName As String = "PvnOdvodZamestnanecNew"
    Public Const UpOdvodZamestnavatelNewFieldName As String = "UpOdvodZamestnavatelNew"
    Public Const GpOdvodZamestnavatelNewFieldName As String = "GpOdvodZamestnavatelNew"
    Public Const RfsOdvodZamestnavatelNewFieldName As String = "RfsOdvodZamestnavatelNew"

    ''' <summary>
    ''' Unlike the constants above, these are Public instance fields, so each FieldsClass object has
    ''' its own copy and they are reached through an instance such as Fields.
    ''' </summary>
    Public VymeriavaciZakladZPFieldName As String = "VymeriavaciZakladZP"
    Public VymeriavaciZakladNPZamestnanecFieldName As String = "VymeriavaciZakladNPZamestnanec"
    Public VymerZakladNPZamestnavatelFieldName As String = "VymerZakladNPZamestnavatel"
    Public VymeriavaciZakladSPZamestnanecFieldName As String = "VymeriavaciZakladSPZamestnanec"
    Public VymerZakladSPZamestnavatelFieldName As String = "VymerZakladSPZamestnavatel"
    Public VymeriavaciZakladIPZamestnanecFieldName As String = "VymeriavaciZakladIPZamestnanec"
    Public VymerZakladIPZamestnavatelFieldName As String = "VymerZakladIPZamestnavatel"
    Public VymeriavaciZakladPvNZamestnanecFieldName As String = "VymeriavaciZakladPvNZamestnanec"
    Public VymerZakladPvNZamestnavatelFieldName As String = "VymerZakladPvNZamestnavatel"
    Public VymerZakladUPZamestnavatelFieldName As String = "VymerZakladUPZamestnavatel"
    Public VymerZakladGPZamestnavatelFieldName As String = "VymerZakladGPZamestnavatel"

    ''' <summary>
    ''' Used by the shared Fields property, which builds the root instance without a property path.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Passes propertyName to the base constructor; the properties at the end of this class create
    ''' nested instances this way.
    ''' </summary>
    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    ''' <summary>
    ''' Each call builds a new OperandProperty from the name returned by GetNestedName, so an
    ''' instance built with a property path and the root instance can yield different criteria
    ''' names.
    ''' </summary>
    Public ReadOnly Property Mesiac As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(MesiacFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for Rok, built the same way; a new object on every access, so nothing is cached.
    ''' </summary>
    Public ReadOnly Property Rok As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(RokFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for DatumZmeny, for date filters in criteria.
    ''' </summary>
    Public ReadOnly Property DatumZmeny As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DatumZmenyFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for ZdravotnyStavOld; comparisons in criteria work on the stored enum value.
    ''' </summary>
    Public ReadOnly Property ZdravotnyStavOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ZdravotnyStavOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for ZdravotnyStavNew.
    ''' </summary>
    Public ReadOnly Property ZdravotnyStavNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ZdravotnyStavNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the employer ZP Old amount.
    ''' </summary>
    Public ReadOnly Property ZdravPoistZamestnavatelOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ZdravPoistZamestnavatelOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the separate ZP employee Old amount.
    ''' </summary>
    Public ReadOnly Property ZdravPoistZamestnanecDivOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ZdravPoistZamestnanecDivOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the regular ZP employee Old amount.
    ''' </summary>
    Public ReadOnly Property ZdravPoistZamestnanecOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ZdravPoistZamestnanecOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the NP employer Old amount.
    ''' </summary>
    Public ReadOnly Property NpOdvodZamestnavatelOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NpOdvodZamestnavatelOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the NP employee Old amount.
    ''' </summary>
    Public ReadOnly Property NpOdvodZamestnanecOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NpOdvodZamestnanecOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the SP employer Old amount.
    ''' </summary>
    Public ReadOnly Property SpOdvodZamestnavatelOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(SpOdvodZamestnavatelOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the SP employee Old amount.
    ''' </summary>
    Public ReadOnly Property SpOdvodZamestnanecOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(SpOdvodZamestnanecOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the IP employee Old amount.
    ''' </summary>
    Public ReadOnly Property IpOdvodZamestnanecOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(IpOdvodZamestnanecOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the IP employer Old amount.
    ''' </summary>
    Public ReadOnly Property IpOdvodZamestnavatelOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(IpOdvodZamestnavatelOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the PvN employer Old amount.
    ''' </summary>
    Public ReadOnly Property PvnOdvodZamestnavatelOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PvnOdvodZamestnavatelOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the PvN employee Old amount.
    ''' </summary>
    Public ReadOnly Property PvnOdvodZamestnanecOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PvnOdvodZamestnanecOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the ÚP employer Old amount.
    ''' </summary>
    Public ReadOnly Property UpOdvodZamestnavatelOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(UpOdvodZamestnavatelOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the GP employer Old amount.
    ''' </summary>
    Public ReadOnly Property GpOdvodZamestnavatelOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(GpOdvodZamestnavatelOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the RFS employer Old amount; last of the Old operands.
    ''' </summary>
    Public ReadOnly Property RfsOdvodZamestnavatelOld As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(RfsOdvodZamestnavatelOldFieldName))
      End Get
    End Property

    ''' <summary>
    ''' New-amount operands follow, one for each New name constant.
    ''' </summary>
    Public ReadOnly Property ZdravPoistZamestnavatelNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ZdravPoistZamestnavatelNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the separate ZP employee New amount.
    ''' </summary>
    Public ReadOnly Property ZdravPoistZamestnanecDivNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ZdravPoistZamestnanecDivNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the regular ZP employee New amount.
    ''' </summary>
    Public ReadOnly Property ZdravPoistZamestnanecNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ZdravPoistZamestnanecNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the NP employer New amount.
    ''' </summary>
    Public ReadOnly Property NpOdvodZamestnavatelNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NpOdvodZamestnavatelNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the NP employee New amount.
    ''' </summary>
    Public ReadOnly Property NpOdvodZamestnanecNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NpOdvodZamestnanecNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the SP employer New amount.
    ''' </summary>
    Public ReadOnly Property SpOdvodZamestnavatelNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(SpOdvodZamestnavatelNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the SP employee New amount.
    ''' </summary>
    Public ReadOnly Property SpOdvodZamestnanecNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(SpOdvodZamestnanecNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the IP employee New amount.
    ''' </summary>
    Public ReadOnly Property IpOdvodZamestnanecNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(IpOdvodZamestnanecNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the IP employer New amount.
    ''' </summary>
    Public ReadOnly Property IpOdvodZamestnavatelNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(IpOdvodZamestnavatelNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the PvN employer New amount.
    ''' </summary>
    Public ReadOnly Property PvnOdvodZamestnavatelNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PvnOdvodZamestnavatelNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the PvN employee New amount.
    ''' </summary>
    Public ReadOnly Property PvnOdvodZamestnanecNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PvnOdvodZamestnanecNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the ÚP employer New amount.
    ''' </summary>
    Public ReadOnly Property UpOdvodZamestnavatelNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(UpOdvodZamestnavatelNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the GP employer New amount.
    ''' </summary>
    Public ReadOnly Property GpOdvodZamestnavatelNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(GpOdvodZamestnavatelNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Operand for the RFS employer New amount.
    ''' </summary>
    Public ReadOnly Property RfsOdvodZamestnavatelNew As DevExpress.Data.Filtering.OperandProperty
      Get
        Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(RfsOdvodZamestnavatelNewFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Returns a FieldsClass, not an OperandProperty: the new instance is built with
    ''' GetNestedName("VymeriavaciZakladZP") as its propertyName and uses a literal string rather
    ''' than VymeriavaciZakladZPFieldName.
    ''' </summary>
    Public ReadOnly Property VymeriavaciZakladZP As FieldsClass
      Get
        Return New FieldsClass(GetNestedName("VymeriavaciZakladZP"))
      End Get
    End Property

    ''' <summary>
    ''' Same construction as VymeriavaciZakladZP, with the NP employee name.
    ''' </summary>
    Public ReadOnly Property VymeriavaciZakladNPZamestnanec As FieldsClass
      Get
        Return New FieldsClass(GetNestedName("VymeriavaciZakladNPZamestnanec"))
      End Get
    End Property

    ''' <summary>
    ''' Nested FieldsClass for the employer-side NP value.
    ''' </summary>
    Public ReadOnly Property VymerZakladNPZamestnavatel As FieldsClass
      Get
        Return New FieldsClass(GetNestedName("VymerZakladNPZamestnavatel"))
      End Get
    End Property

    ''' <summary>
    ''' Nested FieldsClass for the employee-side SP value.
    ''' </summary>
    Public ReadOnly Property VymeriavaciZakladSPZamestnanec As FieldsClass
      Get
        Return New FieldsClass(GetNestedName("VymeriavaciZakladSPZamestnanec"))
      End Get
    End Property

    ''' <summary>
    ''' Nested FieldsClass for the employer-side SP value.
    ''' </summary>
    Public ReadOnly Property VymerZakladSPZamestnavatel As FieldsClass
      Get
        Return New FieldsClass(GetNestedName("VymerZakladSPZamestnavatel"))
      End Get
    End Property

    ''' <summary>
    ''' Nested FieldsClass for the employee-side IP value.
    ''' </summary>
    Public ReadOnly Property VymeriavaciZakladIPZamestnanec As FieldsClass
      Get
        Return New FieldsClass(GetNestedName("VymeriavaciZakladIPZamestnanec"))
      End Get
    End Property

    ''' <summary>
    ''' Nested FieldsClass for the employer-side IP value.
    ''' </summary>
    Public ReadOnly Property VymerZakladIPZamestnavatel As FieldsClass
      Get
        Return New FieldsClass(GetNestedName("VymerZakladIPZamestnavatel"))
      End Get
    End Property

    ''' <summary>
    ''' Nested FieldsClass for the employee-side PvN value.
    ''' </summary>
    Public ReadOnly Property VymeriavaciZakladPvNZamestnanec As FieldsClass
      Get
        Return New FieldsClass(GetNestedName("VymeriavaciZakladPvNZamestnanec"))
      End Get
    End Property

    ''' <summary>
    ''' Nested FieldsClass for the employer-side PvN value.
    ''' </summary>
    Public ReadOnly Property VymerZakladPvNZamestnavatel As FieldsClass
      Get
        Return New FieldsClass(GetNestedName("VymerZakladPvNZamestnavatel"))
      End Get
    End Property

    ''' <summary>
    ''' Nested FieldsClass for the employer-side ÚP value.
    ''' </summary>
    Public ReadOnly Property VymerZakladUPZamestnavatel As FieldsClass
      Get
        Return New FieldsClass(GetNestedName("VymerZakladUPZamestnavatel"))
      End Get
    End Property

    ''' <summary>
    ''' Nested FieldsClass for the employer-side GP value; as with the others, the literal string
    ''' must match the property name.
    ''' </summary>
    Public ReadOnly Property VymerZakladGPZamestnavatel As FieldsClass
      Get
        Return New FieldsClass(GetNestedName("VymerZakladGPZamestnavatel"))
      End Get
    End Property

  End Class

#End Region

End Class

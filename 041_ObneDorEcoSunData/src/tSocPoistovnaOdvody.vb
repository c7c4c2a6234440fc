' Defines a persistent payroll lookup record (registered for the Mzdy application) that holds, per
' row, the minimum and maximum assessment bases and the standard and reduced employee and employer
' contribution rates for several contribution groups (Np, Sp, Ip, Pvn, Pfp, Up, Gp, Rfs), plus a
' sportsman base cap, an average monthly wage and a state reference. Every property reads a
' private backing field and writes through XPO's SetPropertyValue, so edits are tracked by the
' owning unit of work and raise change notifications for bound editors and grids. The nested
' FieldsClass, exposed through the lazily created shared Fields instance, turns the stored
' property names into OperandProperty objects for building CriteriaOperator filters. The record
' itself does no calculation and checks no ranges: consumers read these numbers and apply them.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

'----------------------------------------------------------------------------------------
''' <summary> ''' Suma na kalendárny mesiac '''''' </summary>
<NazovTabulky("SP výška odvodu", "SP výšky odvodov")>
<Aplikacia(eAplikaciaTyp.Mzdy)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.VyuzivajuUzivatelia)>
Public Class tSocPoistovnaOdvody
  Inherits XpoEcoSunPlatnyOd
  ''' <summary>
  ''' EditForm and GridForm are shared Type slots for the UI forms of this table; Shared members are
  ''' not mapped anyway, and NonPersistent states that explicitly for XPO. This class never reads
  ''' them, and they stay Nothing until assigned.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As Type
  <NonPersistent>
  Public Shared GridForm As Type

#Region "Polia tabuľky"
  ''' <summary>
  ''' Np group: the assessment-base bounds and the four rate variants (employee and employer,
  ''' standard and reduced). Decimal fields start at 0 on a new record. No code in this class
  ''' requires the minimum to be at most the maximum, or a reduced rate to be below its standard
  ''' rate.
  ''' </summary>
  Private _npMinimalnyVZ As Decimal
  Private _npMaximalnyVZ As Decimal
  Private _npOdvodZamestnanec As Decimal
  Private _npOdvodZamestnavatel As Decimal
  Private _npOdvodZamestnanecZnizeny As Decimal
  Private _npOdvodZamestnavatelZnizeny As Decimal

  ''' <summary>
  ''' The Sp and Ip groups repeat the Np layout exactly: two bounds and four rates each.
  ''' </summary>
  Private _spMinimalnyVZ As Decimal
  Private _spMaximalnyVZ As Decimal
  Private _spOdvodZamestnanec As Decimal
  Private _spOdvodZamestnavatel As Decimal
  Private _spOdvodZamestnanecZnizeny As Decimal
  Private _spOdvodZamestnavatelZnizeny As Decimal
  Private _ipMinimalnyVZ As Decimal
  Private _ipMaximalnyVZ As Decimal
  Private _ipOdvodZamestnanec As Decimal
  Private _ipOdvodZamestnavatel As Decimal
  Private _ipOdvodZamestnanecZnizeny As Decimal
  Private _ipOdvodZamestnavatelZnizeny As Decimal

  ''' <summary>
  ''' The Pvn group has the full six-field layout. The Pfp values are interleaved with it and hold
  ''' only employer rates, standard and reduced, with no bounds of their own.
  ''' </summary>
  Private _pvnMinimalnyVZ As Decimal
  Private _pvnMaximalnyVZ As Decimal
  Private _pvnOdvodZamestnanec As Decimal
  Private _pvnOdvodZamestnavatel As Decimal
  Private _pfpOdvodZamestnavatel As Decimal
  Private _pvnOdvodZamestnanecZnizeny As Decimal
  Private _pvnOdvodZamestnavatelZnizeny As Decimal
  Private _pfpOdvodZamestnavatelZnizeny As Decimal

  ''' <summary>
  ''' Up, Gp and Rfs carry only employer rates (standard and reduced) plus their base bounds; there
  ''' is no employee share for these groups.
  ''' </summary>
  Private _upMinimalnyVZ As Decimal
  Private _upMaximalnyVZ As Decimal
  Private _upOdvodZamestnavatel As Decimal
  Private _upOdvodZamestnavatelZnizeny As Decimal
  Private _gpMinimalnyVZ As Decimal
  Private _gpMaximalnyVZ As Decimal
  Private _gpOdvodZamestnavatel As Decimal
  Private _gpOdvodZamestnavatelZnizeny As Decimal
  Private _rfsMinimalnyVZ As Decimal
  Private _rfsMaximalnyVZ As Decimal
  Private _rfsOdvodZamestnavatel As Decimal
  Private _rfsOdvodZamestnavatelZnizeny As Decimal

  ''' <summary>
  ''' These two amounts belong to no group. Neither is derived from other fields here, so each must
  ''' be entered on its own.
  ''' </summary>
  Private _maximalnyVZSportovec As Decimal
  Private _priemernaMesacnaMzdaPreSP As Decimal

  ''' <summary>
  ''' Object reference rather than a Decimal; it is Nothing until a state is assigned.
  ''' </summary>
  Private _odvodPreStat As tStat

  ''' <summary>
  ''' Every property below follows the same pattern: the getter returns the backing field, and the
  ''' setter hands XPO the property name, the field by reference and the new value. DXDisplayName
  ''' looks up the caption under the given key in the EcoSunDataRes resources and falls back to the
  ''' Slovak text given last.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "NpMinimalnyVZ", "Minimálny VZ NP")>
  Public Property NpMinimalnyVZ As Decimal
    Get
      Return _npMinimalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      ' SetPropertyValue assigns the field only when the value actually differs, then marks the
      ' object modified in its session and raises the change notification. The name string must
      ' match the property name exactly, or listeners and the unit of work see a change to a
      ' property that does not exist.
      SetPropertyValue(Of Decimal)("NpMinimalnyVZ", _npMinimalnyVZ, newValue)

    End Set
  End Property

  ''' <summary>
  ''' Upper bound of the Np assessment base; the Np rates below are stored next to it but are not
  ''' combined with it anywhere in this class.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "NpMaximalnyVZ", "Maximálny VZ NP")>
  Public Property NpMaximalnyVZ As Decimal
    Get
      Return _npMaximalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("NpMaximalnyVZ", _npMaximalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "NpOdvodZamestnanec", "Výška zamestnanca NP")>
  Public Property NpOdvodZamestnanec As Decimal
    Get
      Return _npOdvodZamestnanec
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("NpOdvodZamestnanec", _npOdvodZamestnanec, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "NpOdvodZamestnavatel", "Výška zamestnávateľa NP")>
  Public Property NpOdvodZamestnavatel As Decimal
    Get
      Return _npOdvodZamestnavatel
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("NpOdvodZamestnavatel", _npOdvodZamestnavatel, newValue)

    End Set
  End Property

  ''' <summary>
  ''' Reduced Np employee rate, stored alongside the standard one; choosing between the two is left
  ''' to the code that reads this record.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "NpOdvodZamestnanecZnizeny", "Výška zamestnanca NP znížena")>
  Public Property NpOdvodZamestnanecZnizeny As Decimal
    Get
      Return _npOdvodZamestnanecZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("NpOdvodZamestnanecZnizeny", _npOdvodZamestnanecZnizeny, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "NpOdvodZamestnavatelZnizeny", "Výška zamestnávateľa NP znížená")>
  Public Property NpOdvodZamestnavatelZnizeny As Decimal
    Get
      Return _npOdvodZamestnavatelZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("NpOdvodZamestnavatelZnizeny", _npOdvodZamestnavatelZnizeny, newValue)

    End Set
  End Property

  ''' <summary>
  ''' Start of the Sp group; its properties mirror the Np ones in name, attribute and setter
  ''' pattern.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "SpMinimalnyVZ", "Minimálny VZ SP")>
  Public Property SpMinimalnyVZ As Decimal
    Get
      Return _spMinimalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("SpMinimalnyVZ", _spMinimalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "SpMaximalnyVZ", "Maximálny VZ SP")>
  Public Property SpMaximalnyVZ As Decimal
    Get
      Return _spMaximalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("SpMaximalnyVZ", _spMaximalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "SpOdvodZamestnanec", "Výška zamestnanca SP")>
  Public Property SpOdvodZamestnanec As Decimal
    Get
      Return _spOdvodZamestnanec
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("SpOdvodZamestnanec", _spOdvodZamestnanec, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "SpOdvodZamestnavatel", "Výška zamestnávateľa SP")>
  Public Property SpOdvodZamestnavatel As Decimal
    Get
      Return _spOdvodZamestnavatel
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("SpOdvodZamestnavatel", _spOdvodZamestnavatel, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "SpOdvodZamestnanecZnizeny", "Výška zamestnanca SP znížena")>
  Public Property SpOdvodZamestnanecZnizeny As Decimal
    Get
      Return _spOdvodZamestnanecZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("SpOdvodZamestnanecZnizeny", _spOdvodZamestnanecZnizeny, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "SpOdvodZamestnavatelZnizeny", "Výška zamestnávateľa SP znížená")>
  Public Property SpOdvodZamestnavatelZnizeny As Decimal
    Get
      Return _spOdvodZamestnavatelZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("SpOdvodZamestnavatelZnizeny", _spOdvodZamestnavatelZnizeny, newValue)

    End Set
  End Property

  ''' <summary>
  ''' Start of the Ip group, with the same six-property shape as Np and Sp.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "IpMinimalnyVZ", "Minimálny VZ IP")>
  Public Property IpMinimalnyVZ As Decimal
    Get
      Return _ipMinimalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("IpMinimalnyVZ", _ipMinimalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "IpMaximalnyVZ", "Maximálny VZ IP")>
  Public Property IpMaximalnyVZ As Decimal
    Get
      Return _ipMaximalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("IpMaximalnyVZ", _ipMaximalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "IpOdvodZamestnanec", "Výška zamestnanca IP")>
  Public Property IpOdvodZamestnanec As Decimal
    Get
      Return _ipOdvodZamestnanec
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("IpOdvodZamestnanec", _ipOdvodZamestnanec, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "IpOdvodZamestnavatel", "Výška zamestnávateľa IP")>
  Public Property IpOdvodZamestnavatel As Decimal
    Get
      Return _ipOdvodZamestnavatel
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("IpOdvodZamestnavatel", _ipOdvodZamestnavatel, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "IpOdvodZamestnanecZnizeny", "Výška zamestnanca IP znížena")>
  Public Property IpOdvodZamestnanecZnizeny As Decimal
    Get
      Return _ipOdvodZamestnanecZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("IpOdvodZamestnanecZnizeny", _ipOdvodZamestnanecZnizeny, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "IpOdvodZamestnavatelZnizeny", "Výška zamestnávateľa IP znížená")>
  Public Property IpOdvodZamestnavatelZnizeny As Decimal
    Get
      Return _ipOdvodZamestnavatelZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("IpOdvodZamestnavatelZnizeny", _ipOdvodZamestnavatelZnizeny, newValue)

    End Set
  End Property

  ''' <summary>
  ''' Start of the Pvn group; here the Pfp employer properties sit between the Pvn standard and
  ''' reduced rates.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "PvnMinimalnyVZ", "Minimálny VZ PvN")>
  Public Property PvnMinimalnyVZ As Decimal
    Get
      Return _pvnMinimalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("PvnMinimalnyVZ", _pvnMinimalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "PvnMaximalnyVZ", "Maximálny VZ PvN")>
  Public Property PvnMaximalnyVZ As Decimal
    Get
      Return _pvnMaximalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("PvnMaximalnyVZ", _pvnMaximalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "PvnOdvodZamestnanec", "Výška zamestnanca PvN")>
  Public Property PvnOdvodZamestnanec As Decimal
    Get
      Return _pvnOdvodZamestnanec
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("PvnOdvodZamestnanec", _pvnOdvodZamestnanec, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "PvnOdvodZamestnavatel", "Výška zamestnávateľa PvN")>
  Public Property PvnOdvodZamestnavatel As Decimal
    Get
      Return _pvnOdvodZamestnavatel
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("PvnOdvodZamestnavatel", _pvnOdvodZamestnavatel, newValue)

    End Set
  End Property

  ''' <summary>
  ''' The Pfp rate has no min or max property, so any base limit for it comes from outside this
  ''' record.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "PfpOdvodZamestnavatel", "Výška zamestnávateľa PFP")>
  Public Property PfpOdvodZamestnavatel As Decimal
    Get
      Return _pfpOdvodZamestnavatel
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("PfpOdvodZamestnavatel", _pfpOdvodZamestnavatel, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "PvnOdvodZamestnanecZnizeny", "Výška zamestnanca PvN znížena")>
  Public Property PvnOdvodZamestnanecZnizeny As Decimal
    Get
      Return _pvnOdvodZamestnanecZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("PvnOdvodZamestnanecZnizeny", _pvnOdvodZamestnanecZnizeny, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "PvnOdvodZamestnavatelZnizeny", "Výška zamestnávateľa PvN znížená")>
  Public Property PvnOdvodZamestnavatelZnizeny As Decimal
    Get
      Return _pvnOdvodZamestnavatelZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("PvnOdvodZamestnavatelZnizeny", _pvnOdvodZamestnavatelZnizeny, newValue)

    End Set
  End Property

  ''' <summary>
  ''' Reduced Pfp employer rate; it pairs with PfpOdvodZamestnavatel just as the Pvn reduced rates
  ''' pair with their standard rates.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "PfpOdvodZamestnavatelZnizeny", "Výška zamestnávateľa PFP znížená")>
  Public Property PfpOdvodZamestnavatelZnizeny As Decimal
    Get
      Return _pfpOdvodZamestnavatelZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("PfpOdvodZamestnavatelZnizeny", _pfpOdvodZamestnavatelZnizeny, newValue)

    End Set
  End Property

  ''' <summary>
  ''' Start of the employer-only groups. Up, Gp and Rfs each expose minimum, maximum, standard and
  ''' reduced employer values.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "UpMinimalnyVZ", "Minimálny VZ ÚP")>
  Public Property UpMinimalnyVZ As Decimal
    Get
      Return _upMinimalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("UpMinimalnyVZ", _upMinimalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "UpMaximalnyVZ", "Maximálny VZ ÚP")>
  Public Property UpMaximalnyVZ As Decimal
    Get
      Return _upMaximalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("UpMaximalnyVZ", _upMaximalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "UpOdvodZamestnavatel", "Výška zamestnávateľa ÚP")>
  Public Property UpOdvodZamestnavatel As Decimal
    Get
      Return _upOdvodZamestnavatel
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("UpOdvodZamestnavatel", _upOdvodZamestnavatel, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "UpOdvodZamestnavatelZnizeny", "Výška zamestnávateľa ÚP znížená")>
  Public Property UpOdvodZamestnavatelZnizeny As Decimal
    Get
      Return _upOdvodZamestnavatelZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("UpOdvodZamestnavatelZnizeny", _upOdvodZamestnavatelZnizeny, newValue)

    End Set
  End Property

  ''' <summary>
  ''' Gp group, same four-property employer-only shape as Up.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "GpMinimalnyVZ", "Minimálny VZ GP")>
  Public Property GpMinimalnyVZ As Decimal
    Get
      Return _gpMinimalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("GpMinimalnyVZ", _gpMinimalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "GpMaximalnyVZ", "Maximálny VZ GP")>
  Public Property GpMaximalnyVZ As Decimal
    Get
      Return _gpMaximalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("GpMaximalnyVZ", _gpMaximalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "GpOdvodZamestnavatel", "Výška zamestnávateľa GP")>
  Public Property GpOdvodZamestnavatel As Decimal
    Get
      Return _gpOdvodZamestnavatel
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("GpOdvodZamestnavatel", _gpOdvodZamestnavatel, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "GpOdvodZamestnavatelZnizeny", "Výška zamestnávateľa GP znížená")>
  Public Property GpOdvodZamestnavatelZnizeny As Decimal
    Get
      Return _gpOdvodZamestnavatelZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("GpOdvodZamestnavatelZnizeny", _gpOdvodZamestnavatelZnizeny, newValue)

    End Set
  End Property

  ''' <summary>
  ''' Rfs group. Its rate captions below use a different wording pattern from the other groups, but
  ''' the storage and setter behave the same.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "RfsMinimalnyVZ", "Minimálny VZ RFS")>
  Public Property RfsMinimalnyVZ As Decimal
    Get
      Return _rfsMinimalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("RfsMinimalnyVZ", _rfsMinimalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "RfsMaximalnyVZ", "Maximálny VZ RFS")>
  Public Property RfsMaximalnyVZ As Decimal
    Get
      Return _rfsMaximalnyVZ
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("RfsMaximalnyVZ", _rfsMaximalnyVZ, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "RfsOdvodZamestnavatel", "RFS zamestnávateľ")>
  Public Property RfsOdvodZamestnavatel As Decimal
    Get
      Return _rfsOdvodZamestnavatel
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("RfsOdvodZamestnavatel", _rfsOdvodZamestnavatel, newValue)

    End Set
  End Property

  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "RfsOdvodZamestnavatelZnizeny", "RFS znížená zamestnávateľ")>
  Public Property RfsOdvodZamestnavatelZnizeny As Decimal
    Get
      Return _rfsOdvodZamestnavatelZnizeny
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("RfsOdvodZamestnavatelZnizeny", _rfsOdvodZamestnavatelZnizeny, newValue)

    End Set
  End Property

  ''' <summary>
  ''' ShowInGrid(InGrid.Always) is placed only on this property and PriemernaMesacnaMzdaPreSP; none
  ''' of the other properties in this class carries it.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "MaximalnyVZSportovec", "Maximálny VZ profesionálneho športovca")>
  <ShowInGrid(InGrid.Always)>
  Public Property MaximalnyVZSportovec As Decimal
    Get
      Return _maximalnyVZSportovec
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("MaximalnyVZSportovec", _maximalnyVZSportovec, newValue)

    End Set
  End Property

  ''' <summary>
  ''' The average monthly wage is stored as a plain value. Nothing in this class multiplies it into
  ''' any of the Sp bounds, so those bounds are entered separately and can disagree with it.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "PriemernaMesacnaMzdaPreSP", "Priemerná mesačná mzda pre stropy SP")>
  <ShowInGrid(InGrid.Always)>
  Public Property PriemernaMesacnaMzdaPreSP As Decimal
    Get
      Return _priemernaMesacnaMzdaPreSP
    End Get
    Set(ByVal newValue As Decimal)
      SetPropertyValue(Of Decimal)("PriemernaMesacnaMzdaPreSP", _priemernaMesacnaMzdaPreSP, newValue)
    End Set
  End Property

  ''' <summary>
  ''' The state this row applies to. Unlike the Decimal properties, it can be Nothing.
  ''' </summary>
  <DXDisplayName(GetType(tSocPoistovnaOdvody), "EcoSunDataRes", "OdvodPreStat", "Štat odvodu")>
  Public Property OdvodPreStat As tStat
    Get
      Return _odvodPreStat
    End Get
    Set(ByVal newValue As tStat)
      ' For this reference type, SetPropertyValue compares the old and new object before
      ' assigning. Reassigning the same instance therefore records no change.
      SetPropertyValue(Of tStat)("OdvodPreStat", _odvodPreStat, newValue)

    End Set
  End Property



#End Region

#Region "Constructors"
  ''' <summary>
  ''' The record is created inside a UnitOfWorkEcoSun, and the base class receives that session.
  ''' Saving or discarding changes goes through that unit of work, not through this object.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub
#End Region

#Region "LogString"
  ''' <summary>
  ''' Always returns an empty string, so a row of this table contributes no descriptive text
  ''' wherever LogString is read.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

#End Region

#Region "Fields"
  ''' <summary>
  ''' Overloads Shared hides the base class's Fields, so tSocPoistovnaOdvody.Fields gives the
  ''' derived FieldsClass, which includes the contribution operands.
  ''' </summary>
  Public Overloads Shared ReadOnly Property Fields() As FieldsClass
    Get
      ' Created on first access and reused afterwards. The parameterless constructor gives
      ' operands with plain top-level names.
      If Object.ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass()
      End If
      Return _Fields
    End Get
  End Property

  ''' <summary>
  ''' Inherits the base operand helpers and adds one name constant and one OperandProperty getter
  ''' per contribution property. Criteria built from these, such as Fields.SpMaximalnyVZ &gt; 0, use
  ''' the stored property names instead of literal strings.
  ''' </summary>
  Public Class FieldsClass
    Inherits XpoEcoSunPlatnyOd.FieldsClass
    ''' <summary>
    ''' The constant's identifier has a doubled VZ, but its value matches the NpMinimalnyVZ property
    ''' name, which is the part XPO resolves.
    ''' </summary>
    Public Const NpMinimalnyVZVZFieldName As String = "NpMinimalnyVZ"
    Public Const NpMaximalnyVZFieldName As String = "NpMaximalnyVZ"
    Public Const NpOdvodZamestnanecFieldName As String = "NpOdvodZamestnanec"
    Public Const NpOdvodZamestnavatelFieldName As String = "NpOdvodZamestnavatel"
    Public Const NpOdvodZamestnanecZnizenyFieldName As String = "NpOdvodZamestnanecZnizeny"
    Public Const NpOdvodZamestnavatelZnizenyFieldName As String = "NpOdvodZamestnavatelZnizeny"

    Public Const SpMinimalnyVZFieldName As String = "SpMinimalnyVZ"
    Public Const SpMaximalnyVZFieldName As String = "SpMaximalnyVZ"
    Public Const SpOdvodZamestnanecFieldName As String = "SpOdvodZamestnanec"
    Public Const SpOdvodZamestnavatelFieldName As String = "SpOdvodZamestnavatel"
    Public Const SpOdvodZamestnanecZnizenyFieldName As String = "SpOdvodZamestnanecZnizeny"
    Public Const SpOdvodZamestnavatelZnizenyFieldName As String = "SpOdvodZamestnavatelZnizeny"
    Public Const IpMinimalnyVZFieldName As String = "IpMinimalnyVZ"
    Public Const IpMaximalnyVZFieldName As String = "IpMaximalnyVZ"
    Public Const IpOdvodZamestnanecFieldName As String = "IpOdvodZamestnanec"
    Public Const IpOdvodZamestnavatelFieldName As String = "IpOdvodZamestnavatel"
    Public Const IpOdvodZamestnanecZnizenyFieldName As String = "IpOdvodZamestnanecZnizeny"
    Public Const IpOdvodZamestnavatelZnizenyFieldName As String = "IpOdvodZamestnavatelZnizeny"
    ''' <summary>
    ''' The Pvn constants cover the six Pvn properties only; there are no constants for the two Pfp
    ''' properties.
    ''' </summary>
    Public Const PvnMinimalnyVZFieldName As String = "PvnMinimalnyVZ"
    Public Const PvnMaximalnyVZFieldName As String = "PvnMaximalnyVZ"
    Public Const PvnOdvodZamestnanecFieldName As String = "PvnOdvodZamestnanec"
    Public Const PvnOdvodZamestnavatelFieldName As String = "PvnOdvodZamestnavatel"
    Public Const PvnOdvodZamestnanecZnizenyFieldName As String = "PvnOdvodZamestnanecZnizeny"
    Public Const PvnOdvodZamestnavatelZnizenyFieldName As String = "PvnOdvodZamestnavatelZnizeny"
    Public Const UpMinimalnyVZFieldName As String = "UpMinimalnyVZ"
    Public Const UpMaximalnyVZFieldName As String = "UpMaximalnyVZ"
    Public Const UpOdvodZamestnavatelFieldName As String = "UpOdvodZamestnavatel"
    Public Const UpOdvodZamestnavatelZnizenyFieldName As String = "UpOdvodZamestnavatelZnizeny"
    Public Const GpMinimalnyVZFieldName As String = "GpMinimalnyVZ"
    Public Const GpMaximalnyVZFieldName As String = "GpMaximalnyVZ"
    Public Const GpOdvodZamestnavatelFieldName As String = "GpOdvodZamestnavatel"
    Public Const GpOdvodZamestnavatelZnizenyFieldName As String = "GpOdvodZamestnavatelZnizeny"
    Public Const RfsMinimalnyVZFieldName As String = "RfsMinimalnyVZ"
    Public Const RfsMaximalnyVZFieldName As String = "RfsMaximalnyVZ"
    Public Const RfsOdvodZamestnavatelFieldName As String = "RfsOdvodZamestnavatel"
    Public Const RfsOdvodZamestnavatelZnizenyFieldName As String = "RfsOdvodZamestnavatelZnizeny"
    ''' <summary>
    ''' Used for the shared root instance: operand names come out unprefixed.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Lets the base class keep a property path so that GetNestedName qualifies each field with it.
    ''' This allows filtering through a reference that points at this class.
    ''' </summary>
    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    ''' <summary>
    ''' Each getter builds a new OperandProperty per call. With the root Fields instance the operand
    ''' is simply NpMinimalnyVZ; with an instance built over a reference path, the same field is
    ''' addressed through that path.
    ''' </summary>
    Public ReadOnly Property NpMinimalnyVZ() As OperandProperty
      Get
        ' Uses the oddly named constant on purpose; its value is the correct property name.
        Return New OperandProperty(GetNestedName(NpMinimalnyVZVZFieldName))
      End Get
    End Property

    Public ReadOnly Property NpMaximalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(NpMaximalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property NpOdvodZamestnanec() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(NpOdvodZamestnanecFieldName))
      End Get
    End Property

    Public ReadOnly Property NpOdvodZamestnavatel() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(NpOdvodZamestnavatelFieldName))
      End Get
    End Property

    Public ReadOnly Property NpOdvodZamestnanecZnizeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(NpOdvodZamestnanecZnizenyFieldName))
      End Get
    End Property

    Public ReadOnly Property NpOdvodZamestnavatelZnizeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(NpOdvodZamestnavatelZnizenyFieldName))
      End Get
    End Property

    Public ReadOnly Property SpMinimalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(SpMinimalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property SpMaximalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(SpMaximalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property SpOdvodZamestnanec() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(SpOdvodZamestnanecFieldName))
      End Get
    End Property

    Public ReadOnly Property SpOdvodZamestnavatel() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(SpOdvodZamestnavatelFieldName))
      End Get
    End Property

    Public ReadOnly Property SpOdvodZamestnanecZnizeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(SpOdvodZamestnanecZnizenyFieldName))
      End Get
    End Property

    Public ReadOnly Property SpOdvodZamestnavatelZnizeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(SpOdvodZamestnavatelZnizenyFieldName))
      End Get
    End Property

    Public ReadOnly Property IpMinimalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(IpMinimalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property IpMaximalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(IpMaximalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property IpOdvodZamestnanec() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(IpOdvodZamestnanecFieldName))
      End Get
    End Property

    Public ReadOnly Property IpOdvodZamestnavatel() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(IpOdvodZamestnavatelFieldName))
      End Get
    End Property

    Public ReadOnly Property IpOdvodZamestnanecZnizeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(IpOdvodZamestnanecZnizenyFieldName))
      End Get
    End Property

    Public ReadOnly Property IpOdvodZamestnavatelZnizeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(IpOdvodZamestnavatelZnizenyFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Pvn operands follow. Like the constants, they skip Pfp, MaximalnyVZSportovec,
    ''' PriemernaMesacnaMzdaPreSP and OdvodPreStat, so criteria on those properties must name them
    ''' as strings.
    ''' </summary>
    Public ReadOnly Property PvnMinimalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(PvnMinimalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property PvnMaximalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(PvnMaximalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property PvnOdvodZamestnanec() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(PvnOdvodZamestnanecFieldName))
      End Get
    End Property

    Public ReadOnly Property PvnOdvodZamestnavatel() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(PvnOdvodZamestnavatelFieldName))
      End Get
    End Property

    Public ReadOnly Property PvnOdvodZamestnanecZnizeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(PvnOdvodZamestnanecZnizenyFieldName))
      End Get
    End Property

    Public ReadOnly Property PvnOdvodZamestnavatelZnizeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(PvnOdvodZamestnavatelZnizenyFieldName))
      End Get
    End Property

    Public ReadOnly Property UpMinimalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(UpMinimalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property UpMaximalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(UpMaximalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property UpOdvodZamestnavatel() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(UpOdvodZamestnavatelFieldName))
      End Get
    End Property

    Public ReadOnly Property UpOdvodZamestnavatelZnizeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(UpOdvodZamestnavatelZnizenyFieldName))
      End Get
    End Property

    Public ReadOnly Property GpMinimalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(GpMinimalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property GpMaximalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(GpMaximalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property GpOdvodZamestnavatel() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(GpOdvodZamestnavatelFieldName))
      End Get
    End Property

    Public ReadOnly Property GpOdvodZamestnavatelZnizeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(GpOdvodZamestnavatelZnizenyFieldName))
      End Get
    End Property

    Public ReadOnly Property RfsMinimalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(RfsMinimalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property RfsMaximalnyVZ() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(RfsMaximalnyVZFieldName))
      End Get
    End Property

    Public ReadOnly Property RfsOdvodZamestnavatel() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(RfsOdvodZamestnavatelFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Last operand. Apart from the Fields getter, nothing in this class uses these operands.
    ''' </summary>
    Public ReadOnly Property RfsOdvodZamestnavatelZnizeny() As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(RfsOdvodZamestnavatelZnizenyFieldName))
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Backing store for the shared Fields property. It stays Nothing until Fields is first read, and
  ''' one instance then serves all callers.
  ''' </summary>
  Private Shared _Fields As FieldsClass
#End Region
End Class

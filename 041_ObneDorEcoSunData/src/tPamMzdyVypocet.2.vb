' Holds the results of one monthly payroll calculation as XPO properties: stored decimals for pay,
' deductions, leave and employer contributions, plus read-only values derived from them. Every
' stored setter goes through SetPropertyValue, so XPO tracks the change and raises
' property-changed notifications. Derived values come in three kinds. The first kind is
' PersistentAlias expressions over this object's own fields, read through EvaluateAlias. The
' second is free-join aggregates over tPamMzdyVypocetPolozky and tPamDochadzka rows matched on the
' same PracPomer, Mesiac and Rok. The third is two getters that query the working-time account for
' the application's current year and period.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class tPamMzdyVypocet
  Inherits XpoEcoSun

#Region " Froms controls constants "

#End Region

#Region " Public read and write properties "

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZavazokZamestnanca", "Záväzok zamestnanca")>
  Public Property ZavazokZamestnanca As Decimal
    Get
      Return _zavazokZamestnanca
    End Get
    Set(value As Decimal)
      ' The name string passed to SetPropertyValue is the name XPO reports in its change
      ' notification, so it has to stay identical to the property name when a property is renamed.
      SetPropertyValue("ZavazokZamestnanca", _zavazokZamestnanca, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "CistyPrijem", "Čistý príjem")>
  Public Property CistyPrijem As Decimal
    Get
      Return _CistyPrijem
    End Get
    Set(value As Decimal)
      ' The net income is stored as computed elsewhere; nothing in this class derives it from the
      ' deduction fields.
      SetPropertyValue("CistyPrijem", _CistyPrijem, value)
    End Set
  End Property

  ''' <summary>
  ''' Properties sharing a GroupField caption are grouped together. The SOLLATRA and DDS employee and
  ''' employer fields use the same caption, so renaming it on one separates it from the others.
  ''' </summary>
  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PrispevokSOLLATRA", "Príspevok do SOLLATRA")>
  <GroupField("Doplnkové poistenie DDS a SOLLATRA")>
  Public Property PrispevokSOLLATRA As Decimal
    Get
      Return _prispevokSOLLATRA
    End Get
    Set(value As Decimal)
      SetPropertyValue("PrispevokSOLLATRA", _prispevokSOLLATRA, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DDSZamestnanec", "DDS zamestnanec")>
  <GroupField("Doplnkové poistenie DDS a SOLLATRA")>
  Public Property DDSZamestnanec As Decimal
    Get
      Return _dDSZamestnanec
    End Get
    Set(value As Decimal)
      SetPropertyValue("DDSZamestnanec", _dDSZamestnanec, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZrazkySpolu", "Zrážky zo mzdy")>
  Public Property ZrazkySpolu As Decimal
    Get
      Return _zrazkySpolu
    End Get
    Set(value As Decimal)
      SetPropertyValue("ZrazkySpolu", _zrazkySpolu, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OstatneZrazky", "Ostatné zrážky")>
  Public Property OstatneZrazky As Decimal
    Get
      Return _ostatneZrazky
    End Get
    Set(value As Decimal)
      SetPropertyValue("OstatneZrazky", _ostatneZrazky, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NaUcet", "Mzda na účet")>
  Public Property NaUcet As Decimal
    Get
      Return _NaUcet
    End Get
    Set(value As Decimal)
      ' NaUcet and NaVyplatu are independent stored amounts; no alias here ties them to
      ' CistyPrijem or to each other.
      SetPropertyValue("NaUcet", _NaUcet, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NaVyplatu", "Na výplatu")>
  Public Property NaVyplatu As Decimal
    Get
      Return _naVyplatu
    End Get
    Set(value As Decimal)
      SetPropertyValue("NaVyplatu", _naVyplatu, value)
    End Set
  End Property

  '=================================Dovolenka=================================

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RocNarokDovTyzdne", "Ročný nárok dovolenky v týždňoch")>
  Public Property RocNarokDovTyzdne As Decimal
    Get
      Return _RocNarokDovTyzdne
    End Get
    Set(value As Decimal)
      ' Leave entitlement is kept in weeks here, while the balance fields further down are in
      ' days.
      SetPropertyValue("RocNarokDovTyzdne", _RocNarokDovTyzdne, value)
    End Set
  End Property
  '---------------------------------------------

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZaklVymeraDovTyzdne", "Zákl. výmera dov. v týždňoch")>
  Public Property ZaklVymeraDovTyzdne As Decimal
    Get
      Return _ZaklVymeraDovTyzdne
    End Get
    Set(value As Decimal)
      SetPropertyValue("ZaklVymeraDovTyzdne", _ZaklVymeraDovTyzdne, value)
    End Set
  End Property
  '---------------------------------------------
  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovolenkaZostatokMinulyRok", "Zostatok dov. z min. roka")>
  Public Property DovolenkaZostatokMinulyRok As Decimal
    Get
      Return _DovolenkaZostatokMinulyRok
    End Get
    Set(value As Decimal)
      ' The leftover from the previous year is one of the three inputs to NarokDovCelkom, so
      ' changing its meaning changes the total shown in the grid.
      SetPropertyValue("DovolenkaZostatokMinulyRok", _DovolenkaZostatokMinulyRok, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovolenkaNarok", "Dovolenka nárok")>
  Public Property DovolenkaNarok As Decimal
    Get
      Return _DovolenkaNarok
    End Get
    Set(value As Decimal)
      SetPropertyValue("DovolenkaNarok", _DovolenkaNarok, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DodatocnaDovolenka", "Dodatková dovolenka")>
  Public Property DodatocnaDovolenka As Decimal
    Get
      Return _DodatocnaDovolenka
    End Get
    Set(value As Decimal)
      SetPropertyValue("DodatocnaDovolenka", _DodatocnaDovolenka, value)
    End Set
  End Property

  ''' <summary>
  ''' The total is the sum of the three stored day values, for example 2.5 carried over + 25
  ''' entitled + 5 additional = 32.5 days. Because it is a PersistentAlias, the same expression can
  ''' be used in criteria and sorting, while EvaluateAlias computes it from the object's current
  ''' in-memory values.
  ''' </summary>
  <PersistentAlias("DovolenkaZostatokMinulyRok+DovolenkaNarok+DodatocnaDovolenka")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NarokDovCelkom", "Dovolenka celkom")>
  <ShowInGrid>
  Public ReadOnly Property NarokDovCelkom As Decimal
    Get
      Return EvaluateAlias("NarokDovCelkom")
    End Get
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovolenkaCerpanie", "Čerpanie dovolenky v dňoch")>
  Public Property DovolenkaCerpanie As Decimal
    Get
      Return _DovolenkaCerpanie
    End Get
    Set(value As Decimal)
      SetPropertyValue("DovolenkaCerpanie", _DovolenkaCerpanie, value)
    End Set
  End Property

  ''' <summary>
  ''' Hours are derived as days times PlanovanyDennyFond, e.g. 3 days taken with a daily fund of 7.5
  ''' gives 22.5 hours. The same multiplication is used for the paid-out, reduced and remaining hour
  ''' columns below, so a change to how PlanovanyDennyFond is stored affects all four.
  ''' </summary>
  <PersistentAlias("DovolenkaCerpanie * PlanovanyDennyFond")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovolenkaCerpanieHodiny", "Čerpanie dovolenky v hodinách")>
  <ShowInGrid>
  Public ReadOnly Property DovolenkaCerpanieHodiny As Decimal
    Get
      Return EvaluateAlias("DovolenkaCerpanieHodiny")
    End Get
  End Property


  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovolenkaPreplatene", "Dovolenka preplatené v dňoch")>
  Public Property DovolenkaPreplatene As Decimal
    Get
      Return _DovolenkaPreplatene
    End Get
    Set(value As Decimal)
      SetPropertyValue("DovolenkaPreplatene", _DovolenkaPreplatene, value)
    End Set
  End Property

  ''' <summary>
  ''' Paid-out days converted to hours with the same daily fund, e.g. 2 days × 8 = 16 hours.
  ''' </summary>
  <PersistentAlias("DovolenkaPreplatene * PlanovanyDennyFond")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovolenkaPreplateneHodiny", "Dovolenka preplatené v hodinách")>
  <ShowInGrid>
  Public ReadOnly Property DovolenkaPreplateneHodiny As Decimal
    Get
      Return EvaluateAlias("DovolenkaPreplateneHodiny")
    End Get
  End Property


  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovolenkaKratene", "Krátenie dovolenky v dňoch")>
  Public Property DovolenkaKratene As Decimal
    Get
      Return _DovolenkaKratene
    End Get
    Set(value As Decimal)
      SetPropertyValue("DovolenkaKratene", _DovolenkaKratene, value)
    End Set
  End Property

  ''' <summary>
  ''' Reduction days converted to hours, e.g. 1.5 days × 8 = 12 hours; a zero daily fund makes every
  ''' hour column 0.
  ''' </summary>
  <PersistentAlias("DovolenkaKratene * PlanovanyDennyFond")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovolenkaKrateneHodiny", "Krátenie dovolenky v hodinách")>
  <ShowInGrid>
  Public ReadOnly Property DovolenkaKrateneHodiny As Decimal
    Get
      Return EvaluateAlias("DovolenkaKrateneHodiny")
    End Get
  End Property


  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovolenkaZostatok", "Zostatok dovolenky v dňoch")>
  Public Property DovolenkaZostatok As Decimal
    Get
      Return _DovolenkaZostatok
    End Get
    Set(value As Decimal)
      SetPropertyValue("DovolenkaZostatok", _DovolenkaZostatok, value)
    End Set
  End Property

  ''' <summary>
  ''' The remaining balance in hours, e.g. 10 days × 7.5 = 75 hours; the day value itself is stored,
  ''' not computed from NarokDovCelkom minus usage.
  ''' </summary>
  <PersistentAlias("DovolenkaZostatok * PlanovanyDennyFond")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovolenkaZostatokHodiny", "Zostatok dovolenky v hodinách")>
  <ShowInGrid>
  Public ReadOnly Property DovolenkaZostatokHodiny As Decimal
    Get
      Return EvaluateAlias("DovolenkaZostatokHodiny")
    End Get
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovOdpracovaneDni", "Odpracované dni")>
  Public Property DovOdpracovaneDni As Decimal
    Get
      Return _DovOdpracovaneDni
    End Get
    Set(value As Decimal)
      ' Worked and missed day counts are plain stored values kept next to the leave data; nothing
      ' in this class checks them against each other.
      SetPropertyValue("DovOdpracovaneDni", _DovOdpracovaneDni, value)
    End Set
  End Property


  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovVymeskaneDni", "Vymeškané dni")>
  Public Property DovVymeskaneDni As Decimal
    Get
      Return _DovVymeskaneDni
    End Get
    Set(value As Decimal)
      SetPropertyValue("DovVymeskaneDni", _DovVymeskaneDni, value)
    End Set
  End Property


  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DovVymeskaneHodiny", "Vymeškané hodiny")>
  Public Property DovVymeskaneHodiny As Decimal
    Get
      Return _DovVymeskaneHodiny
    End Get
    Set(value As Decimal)
      SetPropertyValue("DovVymeskaneHodiny", _DovVymeskaneHodiny, value)
    End Set
  End Property
  '=================================ZZ a SP=================================
  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZdravotnePoistenieZamestnavatel", "Zdrav.poistenie zamestnávateľ")>
  <GroupField("Zdravotné a sociálne poistenie")>
  Public Property ZdravotnePoistenieZamestnavatel As Decimal
    Get
      Return _ZdravotnePoistenieZamestnavatel
    End Get
    Set(value As Decimal)
      ' All employer contribution properties share the "Zdravotné a sociálne poistenie" group
      ' caption, so changing the caption text on one moves it out of that group.
      SetPropertyValue("ZdravotnePoistenieZamestnavatel", _ZdravotnePoistenieZamestnavatel, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NpOdvodZamestnavatel", "Nem.poist.zamestnávatel")>
  <GroupField("Zdravotné a sociálne poistenie")>
  Public Property NpOdvodZamestnavatel As Decimal
    Get
      Return _NpOdvodZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue("NpOdvodZamestnavatel", _NpOdvodZamestnavatel, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SpOdvodZamestnavatel", "Starobné poist. zamestnáv.")>
  <GroupField("Zdravotné a sociálne poistenie")>
  Public Property SpOdvodZamestnavatel As Decimal
    Get
      Return _SpOdvodZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue("SpOdvodZamestnavatel", _SpOdvodZamestnavatel, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "IpOdvodZamestnavatel", "Invalid.poist.zamestnáv.")>
  <GroupField("Zdravotné a sociálne poistenie")>
  Public Property IpOdvodZamestnavatel As Decimal
    Get
      Return _IpOdvodZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue("IpOdvodZamestnavatel", _IpOdvodZamestnavatel, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PvnOdvodZamestnavatel", "Poist.v nezam.zamestnáv.")>
  <GroupField("Zdravotné a sociálne poistenie")>
  Public Property PvnOdvodZamestnavatel As Decimal
    Get
      Return _PvnOdvodZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue("PvnOdvodZamestnavatel", _PvnOdvodZamestnavatel, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PfpOdvodZamestnavatel", "Poist. fin. podpory zamestnáv.")>
  <GroupField("Zdravotné a sociálne poistenie")>
  Public Property PfpOdvodZamestnavatel As Decimal
    Get
      Return _pfpOdvodZamestnavatel
    End Get
    Set(value As Decimal)
      ' PfpOdvodZamestnavatel is the only contribution wrapped in IsNull(...,0) inside the
      ' CenaPrace and CenaPrace1 expressions.
      SetPropertyValue("PfpOdvodZamestnavatel", _pfpOdvodZamestnavatel, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "UpOdvodZamestnavatel", "Úrazové poist.zamestnáv.")>
  <GroupField("Zdravotné a sociálne poistenie")>
  Public Property UpOdvodZamestnavatel As Decimal
    Get
      Return _UpOdvodZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue("UpOdvodZamestnavatel", _UpOdvodZamestnavatel, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "GpOdvodZamestnavatel", "Garančné poist.zamestnáv.")>
  <GroupField("Zdravotné a sociálne poistenie")>
  Public Property GpOdvodZamestnavatel As Decimal
    Get
      Return _GpOdvodZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue("GpOdvodZamestnavatel", _GpOdvodZamestnavatel, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RfsOdvodZamestnavatel", "Rezervný fond zamestnáv.")>
  <GroupField("Zdravotné a sociálne poistenie")>
  Public Property RfsOdvodZamestnavatel As Decimal
    Get
      Return _RfsOdvodZamestnavatel
    End Get
    Set(value As Decimal)
      SetPropertyValue("RfsOdvodZamestnavatel", _RfsOdvodZamestnavatel, value)
    End Set
  End Property

  <ShowInGrid>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DDSZamestnavatel", "DDS zamestnávateľ")>
  <GroupField("Doplnkové poistenie DDS a SOLLATRA")>
  Public Property DDSZamestnavatel As Decimal
    Get
      Return _dDSZamestnavatel
    End Get
    Set(value As Decimal)
      ' DDSZamestnavatel shares the DDS and SOLLATRA group with the employee-side fields but also
      ' feeds both labour-cost totals below.
      SetPropertyValue("DDSZamestnavatel", _dDSZamestnavatel, value)
    End Set
  End Property


  <PersistentAlias("HrubaMzda+
                    ZdravotnePoistenieZamestnavatel+
                    NpOdvodZamestnavatel+
                    SpOdvodZamestnavatel+
                    IpOdvodZamestnavatel+
                    PvnOdvodZamestnavatel+
                    UpOdvodZamestnavatel+
                    GpOdvodZamestnavatel+
                    RfsOdvodZamestnavatel+
                    DDSZamestnavatel+
                    RZZPzamestnavatel+
                    MzdPol+
                    IsNull(PfpOdvodZamestnavatel,0)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "CenaPrace", "Cena práce spolu")>
  <ShowInGrid>
  Public ReadOnly Property CenaPrace() As Decimal
    Get
      ' The total labour cost adds HrubaMzda, every employer contribution, DDSZamestnavatel,
      ' RZZPzamestnavatel and the MzdPol aggregate. For example, a gross wage of 1000, employer
      ' contributions of 352 and MzdPol of 50 give 1402.
      Return EvaluateAlias("CenaPrace")
    End Get
  End Property

  <PersistentAlias("HrubaMzda+
                    ZdravotnePoistenieZamestnavatel+
                    NpOdvodZamestnavatel+
                    SpOdvodZamestnavatel+
                    IpOdvodZamestnavatel+
                    PvnOdvodZamestnavatel+
                    UpOdvodZamestnavatel+
                    GpOdvodZamestnavatel+
                    RfsOdvodZamestnavatel+
                    DDSZamestnavatel+
                    IsNull(PfpOdvodZamestnavatel,0)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "CenaPrace1", "Cena práce bez POL")>
  <ShowInGrid(-1)>
  Public ReadOnly Property CenaPrace1() As Decimal
    Get
      ' Uses the same sum as CenaPrace but leaves out RZZPzamestnavatel and MzdPol. With the
      ' numbers above it gives 1352, so the two properties differ by exactly those two terms.
      Return EvaluateAlias("CenaPrace1")
    End Get
  End Property

  ''' <summary>
  ''' The free join sums Ciastka over tPamMzdyVypocetPolozky rows. The ^ prefix refers to this
  ''' record, so items match when their PracovnyPomer equals this PracPomer, their Mesiac and Rok
  ''' equal this record's, and their MzdovaPolozka.SkupinaZobrazenia is 6.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.SkupinaZobrazenia = 6].Sum(Ciastka)")>
  <GroupField("Skupiny mzdy")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "MzdPol", "Suma mzdové položky")>
  <ShowInGrid(-1)>
  Public ReadOnly Property MzdPol As Decimal
    Get
      ' Without an AplikaciaDataEcoSun context the getter skips the query and returns Nothing,
      ' which a Decimal getter turns into 0.
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      ' If the aggregate comes back as Nothing, CDec yields 0, so a record with no matching items
      ' adds nothing to CenaPrace.
      Return CDec(EvaluateAlias("MzdPol"))
    End Get
  End Property

  ''' <summary>
  ''' Counts attendance rows for the same PracPomer, Mesiac and Rok that have SviatokHodiny above 0
  ''' and Sviatok equal to -1.
  ''' </summary>
  <PersistentAlias("[<tPamDochadzka>][^.PracPomer = PracPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And SviatokHodiny > 0 And Sviatok = -1].Count()")>
  <GroupField("Skupiny mzdy")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SviatokVPracovnyDen", "Počet sv.v prac.deň")>
  <ShowInGrid(-1)>
  Public ReadOnly Property SviatokVPracovnyDen As Integer
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
      ' EvaluateAlias returns an Object that is converted to Integer on return; the count is 0
      ' both without a context and when no rows match.
      Return EvaluateAlias("SviatokVPracovnyDen")
    End Get
  End Property


  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NezdanitelnaSumaNaDanovnika", "Nezdaniteľná suma na danovníka")>
  <ShowInGrid(-2)>
  Public Property NezdanitelnaSumaNaDanovnika As Decimal
    Get
      Return _NezdanitelnaSumaNaDanovnika
    End Get
    Set(value As Decimal)
      ' Stored as supplied; nothing in this class computes the non-taxable amount.
      SetPropertyValue("NezdanitelnaSumaNaDanovnika", _NezdanitelnaSumaNaDanovnika, value)
    End Set
  End Property

  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "AktKontoPCHodiny", "Akt.konto PČ hod.")>
  <ShowInGrid(-1)>
  Public ReadOnly Property AktKontoPCHodiny As Decimal
    Get
      ' Builds the first day of the application's current period from ROT.AppRok.Rok and
      ' ROT.Obdobie, not from this record's Mesiac and Rok. An Obdobie outside 1..12 makes the
      ' Date constructor throw.
      Dim Obdobie As New Date(DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger, DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1)
      ' Gives the last day of that month whatever its length, e.g. period 4 gives the 30th and
      ' period 2 in a leap year the 29th.
      Dim ObdobieEnd As Date = Obdobie.AddMonths(1).AddDays(-1)
      ' Finds the latest Datum of a tPamKontoPracCasu entry for this employment that is on or
      ' before the month's end. If there is none, the null result converts to the default Date
      ' value.
      Dim uDatum As Date = Uow.Evaluate(GetType(tPamKontoPracCasu), CriteriaOperator.Parse(String.Format("Max({0})", "Datum")),
                                        CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}<=?", "PracovnyPomer", "Oid", "Datum"), PracPomer.Oid, ObdobieEnd))
      ' Comparing with Nothing tests against the default Date, so this branch runs only when an
      ' account entry was found.
      If uDatum <> Nothing Then
        ' Loads the entry at exactly that latest date and returns its cumulative hours; if the
        ' lookup fails, control falls through to the final return.
        Dim KontoPrac = Uow.FindObject(Of tPamKontoPracCasu)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "PracovnyPomer", "Oid", "Datum"), PracPomer.Oid, uDatum))
        If KontoPrac IsNot Nothing Then Return KontoPrac.KumulativneHodiny
      Else
        ' With no account entries at all, falls back to a tPamKontoPCDohoda agreement in force on
        ' the first day of the period. Its Zaciatok must be on or before that day, and its Koniec
        ' must be empty or after it. The getter then returns the agreement's opening hours
        ' balance.
        Dim KontoDohoda = Uow.FindObject(Of tPamKontoPCDohoda)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}<=? And (isnull({3}) Or {4}>?)", "PracovnyPomer", "Oid", "Zaciatok", "Koniec", "Koniec"), PracPomer.Oid, Obdobie, Obdobie))
        If KontoDohoda IsNot Nothing Then Return KontoDohoda.PocStavHodiny
      End If
      ' Nothing in a Decimal getter is 0, so callers cannot tell a missing account from a zero
      ' balance.
      Return Nothing
    End Get
  End Property

  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "AktKontoPCCiastka", "Akt.konto PČ EUR")>
  <ShowInGrid(-1)>
  Public ReadOnly Property AktKontoPCCiastka As Decimal
    Get
      ' Applies the same period and lookup logic as AktKontoPCHodiny but returns amounts instead
      ' of hours, so a change to one getter's criteria needs the same change in the other.
      Dim Obdobie As New Date(DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger, DirectCast(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1)
      Dim ObdobieEnd As Date = Obdobie.AddMonths(1).AddDays(-1)
      ' Each read runs this Max query plus a FindObject, so a grid showing both account columns
      ' queries twice per row for each column.
      Dim uDatum As Date = Uow.Evaluate(GetType(tPamKontoPracCasu), CriteriaOperator.Parse(String.Format("Max({0})", "Datum")),
                                        CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}<=?", "PracovnyPomer", "Oid", "Datum"), PracPomer.Oid, ObdobieEnd))
      If uDatum <> Nothing Then
        Dim KontoPrac = Uow.FindObject(Of tPamKontoPracCasu)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "PracovnyPomer", "Oid", "Datum"), PracPomer.Oid, uDatum))
        ' Returns the cumulative amount from the latest entry up to the end of the period.
        If KontoPrac IsNot Nothing Then Return KontoPrac.KumulativneCiastka
      Else
        Dim KontoDohoda = Uow.FindObject(Of tPamKontoPCDohoda)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}<=? And (isnull({3}) Or {4}>?)", "PracovnyPomer", "Oid", "Zaciatok", "Koniec", "Koniec"), PracPomer.Oid, Obdobie, Obdobie))
        ' Returns the agreement's opening amount when no account entry exists yet.
        If KontoDohoda IsNot Nothing Then Return KontoDohoda.PocStavCiastka
      End If

      ' Returns 0 when neither an account entry nor an active agreement is found.
      Return Nothing
    End Get
  End Property

#End Region

#Region " Grid colors setup "

#End Region

#Region " Grid operations "

#End Region

End Class

' Gives a payroll calculation record a set of read-only decimal totals. Each total is the sum of
' Ciastka over the record's tPamMzdyVypocetPolozky rows that share its PracovnyPomer, Mesiac and
' Rok and whose MzdovaPolozka.Kod equals one fixed code. Every total is declared twice: as a
' PersistentAlias criteria string that XPO can use in queries, and as a getter that evaluates that
' same string in memory through EvaluateAlias. NameOf keeps each property name and its alias
' paired. Most getters first check Uow.AplikaciaDataEcoSun and return 0 when it is Nothing, while
' M142, M4930 and M4850 evaluate directly. The other attributes only set a resource-backed
' caption, grid exclusion and a named field group.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel

Imports DevExpress.Data.Filtering
Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun

  ''' <summary>
  ''' The alias is a free join. [&lt;tPamMzdyVypocetPolozky&gt;] scans item rows without a
  ''' navigation property, and ^ refers back to this calculation record, so the three ^ comparisons
  ''' tie rows to the same employment relation, month and year. Example: two 'M2_410' items of 12.00
  ''' and 3.50 for this relation and period sum to 15.50. An 'M2_410' row from another month, or a
  ''' row with a different code, adds nothing.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_410'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_410", "M2_410 Príspevok ÚP odvod ZP")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Iné")>
  Public ReadOnly Property M2_410 As Decimal
    Get
      ' When the unit of work has no AplikaciaDataEcoSun, the getter returns 0 without running the
      ' join.
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        ' EvaluateAlias finds the PersistentAlias above by property name, and NameOf keeps that
        ' link intact if the property is renamed. If the evaluation yields Nothing, CType converts
        ' it to 0 instead of failing.
        Return CType(EvaluateAlias(NameOf(M2_410)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' This block repeats the pattern with code 'M168'. The members differ only in the Kod literal
  ''' inside the alias, the property name, the caption and the group. A new total is therefore a
  ''' copy of this block with those parts changed, and its NameOf must name the new property.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M168'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M168", "M168 Odchodné")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Iné")>
  Public ReadOnly Property M168 As Decimal
    Get
      ' With no AplikaciaDataEcoSun, this total reads as 0. That value cannot be told apart from a
      ' period that simply has no M168 items.
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M168)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' GroupField puts this total in Položky Odmeny, while M168 above sits in Položky Iné. The group
  ''' label does not appear in the alias, so changing it leaves the computed sum unchanged.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_168'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_168", "M2_168 Odmena pri odchode na SD")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Odmeny")>
  Public ReadOnly Property M2_168 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        ' The getter stores nothing. Each read evaluates the alias again, so repeated reads repeat
        ' the join over the item rows.
        Return CType(EvaluateAlias(NameOf(M2_168)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' Sum adds signed amounts. A row of -20.00 next to a row of 100.00 with code 'M169' yields
  ''' 80.00, not 120.00.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M169'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M169", "M169 Prac. činnosť (iná)")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Iné")>
  Public ReadOnly Property M169 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M169)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' Each alias tests Kod for equality with a single literal, and no two properties here share a
  ''' literal. An item row therefore counts toward at most one of these totals.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M7_300'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M7_300", "M7_300 Dochádzkový benefit")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Odmeny")>
  Public ReadOnly Property M7_300 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        ' The guarded evaluation works the same way as in M2_410.
        Return CType(EvaluateAlias(NameOf(M7_300)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' 'M7_310' is totalled separately from 'M7_300'. A combined benefit figure has to add the two
  ''' properties.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M7_310'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M7_310", "M7_310 Vernostný benefit")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Odmeny")>
  Public ReadOnly Property M7_310 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M7_310)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' This is the first total in the Položky Náhrada mzdy group. Most of the properties that follow
  ''' share that label.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3229'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3229", "M3229 Náhrada mzdy §69")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M3229 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M3229)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' The filter is the same as in the other properties. Only the getter below differs.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M142'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M142", "M142 Náhrada za dovolenku")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M142 As Decimal
    Get
      ' This getter has no AplikaciaDataEcoSun check, so EvaluateAlias runs whatever the state of
      ' Uow.
      Return CType(EvaluateAlias(NameOf(M142)), Decimal)
    End Get
  End Property

  ''' <summary>
  ''' The rows are chosen by the 'M4930' literal inside the alias. The resource key passed to
  ''' DXDisplayName only selects the caption text.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4930'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4830", "M4930 Sick Days")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M4930 As Decimal
    Get
      ' Like M142, this getter evaluates the alias directly, with no check of
      ' Uow.AplikaciaDataEcoSun.
      Return CType(EvaluateAlias(NameOf(M4930)), Decimal)
    End Get
  End Property

  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4850'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4850", "M4850 Náhrada - rekondičný pobyt")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M4850 As Decimal
    Get
      ' This is the third getter that reads its alias with no AplikaciaDataEcoSun check. It
      ' behaves the same as M142 and M4930.
      Return CType(EvaluateAlias(NameOf(M4850)), Decimal)
    End Get
  End Property

  ''' <summary>
  ''' Only rows coded 'M146' are summed here. The related 'M2_14xx' codes below each have their own
  ''' property.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M146'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M146", "M146 Pracovné voľno s náhradou (Eur)")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M146 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M146)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' Kod is compared by exact string equality. 'M2_1462' therefore never matches 'M146' or any
  ''' other code that shares its prefix.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1462'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1462", "M2_1462 PV s náhradou nesledované (Eur)")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M2_1462 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M2_1462)), Decimal)
      End If
    End Get
  End Property

  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1466'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1466", "M2_1466 PV Odbory, zam.rada (Eur)")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M2_1466 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M2_1466)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' 'M2_1463' is summed on its own, just as its neighbours are. Nothing here nets it against the
  ''' other totals.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1463'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1463", "M2_1463 Prac.voľno bez náhrady (Eur)")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M2_1463 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M2_1463)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' 'M2_1464' and 'M3_1464' below differ only in their prefix. Exact equality keeps their rows in
  ''' separate totals.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1464'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1464", "M2_1464 Sprev.čl.rodiny (Eur)")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M2_1464 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M2_1464)), Decimal)
      End If
    End Get
  End Property

  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_1464'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_1464", "M3_1464 Sprev.čl.rod. dieťa (Eur)")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M3_1464 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M3_1464)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' The month and year filters come from this record's own Mesiac and Rok. School leave booked in
  ''' another period of the same relation is excluded.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1465'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1465", "M2_1465 Školské voľno (Eur)")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M2_1465 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M2_1465)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' The pattern and the zero fallback are the same as in M2_410.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M167'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M167", "M167 Náhradné voľno")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M167 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M167)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' 'M170' is one of several related time-off codes. The properties that follow each sum only
  ''' their own code.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M170'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M170", "M170 Nariadené voľno zamest.")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M170 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M170)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' 'M4170' is summed independently of 'M170'. A row with one code never shows up in the other's
  ''' total.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4170'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4170", "M4170 Nariadené voľno zamest. 80%")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M4170 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M4170)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' Each of these codes has its own alias, so adding another code to this family takes a separate
  ''' property.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4174'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4174", "M4174 Nariadené voľno 80% Kurzarbeit")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M4174 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M4174)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' The filter is the same, with the literal 'M4175'.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4175'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4175", "M4175 Nariadené voľno 80-100% Kurzarbeit")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M4175 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M4175)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' No property here adds the time-off codes together. Any combined figure has to sum M170, M4170,
  ''' M4174, M4175 and M5170 outside this class.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M5170'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M5170", "M5170 Nariadené voľno zamest. 100%")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M5170 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M5170)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' 'M4180' has its own total. It is not included in any of the time-off sums above.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4180'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4180", "M4180 Doplatok k nariadenému voľnu Kurzarbeit")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M4180 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M4180)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' The group and filter pattern match the neighbouring totals. Only the code 'M2_170' differs.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_170'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_170", "M2_170 Poveternostné vplyvy")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M2_170 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M2_170)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' The sum covers every 'M156' row for this relation and period, however many there are. With no
  ''' rows, the result is 0 via the Nothing-to-Decimal conversion.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M156'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M156", "M156 Náhr.strat.zárobku PU")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M156 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M156)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' 'M150' rows are matched exactly. A row of 45.00 and a row of 45.00 for the same period give
  ''' 90.00.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M150'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M150", "M150 Náhrada za sviatok")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Náhrada mzdy")>
  Public ReadOnly Property M150 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M150)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' This total moves back to the Položky Odmeny group label. The computation is the same as in
  ''' every other property.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M177'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M177", "M177 Odmena spoločník")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Odmeny")>
  Public ReadOnly Property M177 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M177)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' 'M2_177' and 'M177' above are separate literals, so each total collects only its own rows.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_177'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_177", "M2_177 Odmena konateľ")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Odmeny")>
  Public ReadOnly Property M2_177 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M2_177)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' The code is compared as text, so the leading zero in 'M034' matters: a row coded 'M34' would
  ''' not be counted.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M034'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M034", "M034 Odmena DOZORNA RADA")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Odmeny")>
  Public ReadOnly Property M034 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        Return CType(EvaluateAlias(NameOf(M034)), Decimal)
      End If
    End Get
  End Property

  ''' <summary>
  ''' This is the only total in the Položky Základná mzda group within this part of the class. It
  ''' follows the same guarded evaluation as the rest.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M178'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M178", "M178 Dohoda o VP")>
  <ShowInGrid(InGrid.Exclude)>
  <GroupField("Položky Základná mzda")>
  Public ReadOnly Property M178 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0
      Else
        ' When AplikaciaDataEcoSun is present, the sum of 'M178' rows for this relation, month and
        ' year is returned here.
        Return CType(EvaluateAlias(NameOf(M178)), Decimal)
      End If
    End Get
  End Property

End Class

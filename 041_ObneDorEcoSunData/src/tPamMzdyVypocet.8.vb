' Exposes read-only decimal totals on tPamMzdyVypocet, one per payroll item code, each computed as
' the sum of Ciastka over tPamMzdyVypocetPolozky rows that share this record's PracovnyPomer,
' Mesiac and Rok and carry that exact MzdovaPolozka.Kod. Every property repeats one pattern: the
' XPO persistent alias holds the free-join sum, and the getter either returns 0D when
' Uow.AplikaciaDataEcoSun is Nothing or evaluates that alias through EvaluateAlias. The attributes
' give each total a resource-backed caption with a fallback text, mark it for the grid and place
' all of them under one shared group label. No value is stored; each read works from the item rows
' as they currently stand.
Option Strict Off
Option Explicit On

Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports System.Enum
Imports ObneDor.Fw.Tools
Imports DevExpress.XtraPrinting
Imports System.ComponentModel

Partial Public Class tPamMzdyVypocet
  Inherits XpoEcoSun


#Region "Props"

  ''' <summary>
  ''' In this free join, ^ refers back to this tPamMzdyVypocet, so only item rows with the same
  ''' PracPomer, Mesiac and Rok and code 'M2_629' are summed. Example: matching rows of 120.00 and
  ''' 80.50 give 200.50, while a row for the next month is ignored.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_629'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_629", "M2_629 Mzda Nemecko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M2_629 As Decimal
    Get
      ' When Uow.AplikaciaDataEcoSun is Nothing, the getter returns 0D without evaluating the
      ' alias, so this value alone cannot distinguish a missing data context from a period with no
      ' matching rows.
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        ' EvaluateAlias finds the PersistentAlias declared on the property with this name, so the
        ' string must stay identical to the property name. CDec converts a Nothing result to 0D.
        Return CDec(EvaluateAlias("M2_629"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Same pattern, keyed to 'M2_630'. Amounts are summed with their sign, so a correction row of
  ''' -30 against a row of 100 yields 70.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_630'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_630", "M2_630 Mzda Česko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M2_630 As Decimal
    Get
      ' This getter keeps no cached copy. Every read repeats the check and the evaluation, so the
      ' result follows the item rows as they stand at that moment.
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M2_630"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Duplicate rows coded 'M2_669' for the same PracPomer and period are each added. Two rows of 50
  ''' give 100, not 50.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_669'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_669", "M2_669 Mzda Írsko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M2_669 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M2_669"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' DXDisplayName looks up key M2_649 in the EcoSunDataRes resources and falls back to the literal
  ''' "M2_649 Mzda Taliansko" only when that key is absent.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_649'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_649", "M2_649 Mzda Taliansko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M2_649 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M2_649"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Adding a column means copying a block and changing the code in five places: the Kod literal in
  ''' the alias, the resource key, the default caption, the property name and the EvaluateAlias
  ''' argument. A mismatch between the last two breaks the lookup.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_639'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_639", "M2_639 Mzda Francúzko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M2_639 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M2_639"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' The alias compares Kod with plain equality and applies no prefix or pattern matching.
  ''' 'M528_129' is therefore unrelated to the other codes ending in _129.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M528_129'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M528_129", "M528_129 Mzda Holandsko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M528_129 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M528_129"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' The period filter needs both Mesiac and Rok to match. A row with the same month of a different
  ''' Rok does not count toward M752_129.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M752_129'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M752_129", "M752_129 Mzda Švédsko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M752_129 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M752_129"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Rows under a different PracPomer are excluded even when Mesiac and Rok match, so each
  ''' tPamMzdyVypocet sums only its own PracovnyPomer.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M578_129'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M578_129", "M578_129 Mzda Nórsko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M578_129 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M578_129"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' The rows are found by matching field values rather than through a collection property, so they
  ''' need no association back to this object to be counted.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M208_129'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M208_129", "M208_129 Mzda Dánsko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M208_129 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M208_129"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' A result of 0 can mean an empty match set, rows that cancel to zero, or a missing
  ''' AplikaciaDataEcoSun.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M616_129'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M616_129", "M616_129 Mzda Poľsko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M616_129 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M616_129"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Same free-join sum, keyed to 'M791_129'. None of these properties reads another, so each total
  ''' is independent of its siblings.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M791_129'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M791_129", "M791_129 Mzda Španielsko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M791_129 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M791_129"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M056_129'. The shared GroupField text keeps this column beside the other totals in
  ''' this region.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M056_129'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M056_129", "M056_129 Mzda Belgicko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M056_129 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M056_129"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M246_129'. Because the property has no setter, a grid cannot edit it; the total
  ''' changes only when the matching item rows change.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M246_129'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M246_129", "M246_129 Mzda Fínsko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M246_129 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M246_129"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M442_129'. Ciastka values are added as decimals, so no rounding happens here beyond
  ''' what the stored amounts already carry.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M442_129'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M442_129", "M442_129 Mzda Luxembursko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M442_129 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M442_129"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M2_659', which follows the same M2_6xx form as M2_629, M2_630, M2_639, M2_649 and
  ''' M2_669. Each code is still matched separately.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_659'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_659", "M2_659 Mzda Rakúsko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M2_659 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M2_659"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' The code 'M3_129' is distinct from 'M2_629' even though their captions share wording. Since
  ''' the alias keys on the code only, no row is counted in both totals.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_129'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_129", "M3_129 Mzda Nemecko zdanená"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M3_129 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M3_129"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M3_149'. Rows coded 'M2_149' feed M2_149 instead, so the two totals never share a
  ''' row.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_149'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_149", "M3_149 Mzda nadčas Nemecko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M3_149 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M3_149"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M3_130'. It is separate from 'M2_630' for the same reason M3_129 is separate from
  ''' M2_629.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_130'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_130", "M3_130 Mzda Česko zdanená"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M3_130 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M3_130"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M3_150'. Example: one row of 40.25 and one of 9.75 in the same period give 50.00.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_150'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_150", "M3_150 Mzda nadčas Česko"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M3_150 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M3_150"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M3_159'. Rows coded 'M616_129' in the same period are not included here; they feed
  ''' M616_129.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_159'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_159", "M3_159 Mzda Poľsko zdanená"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M3_159 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M3_159"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Exact equality means 'M2_1291' and 'M2_1292' never pick up each other's rows, although they
  ''' differ only in the final digit.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1291'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1291", "M2_1291 Mzda úkolová"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M2_1291 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M2_1291"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M2_1292'. If no row carries this code for the period, the result is 0D after CDec.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1292'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1292", "M2_1292 Mzda časová"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M2_1292 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M2_1292"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M1_129'. The M1_ codes use the same filter on PracPomer, Mesiac and Rok as the M2_
  ''' and M3_ codes.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1_129'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1_129", "M1_129 Osobný plat"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M1_129 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M1_129"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M2_713'. Negative Ciastka rows reduce the total, and the sum may itself be negative.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_713'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_713", "M2_713 Vyrovnanie konta PČ"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M2_713 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M2_713"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M1_110'. Its shape is identical to the other blocks, so the same edit rules apply.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1_110'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1_110", "M1_110 Zvýšenie tarifného platu"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M1_110 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M1_110"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M1_113'. The resource key and the alias code are the same string, which keeps the
  ''' caption and the sum tied to one code.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1_113'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1_113", "M1_113 Vyrovnanie funkčného platu"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M1_113 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M1_113"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M2_991'. Multiple rows in one period, for example 300 and 150, total 450.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_991'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_991", "M2_991 Odmena na zmluvu"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M2_991 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M2_991"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M2_149'. It is distinct from 'M3_149', and both are filtered by the same PracPomer,
  ''' Mesiac and Rok.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_149'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_149", "M2_149 Mzda za nadčas"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M2_149 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M2_149"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Keyed to 'M1_501'. The Sum runs over Ciastka only, and other fields of the matching rows do
  ''' not affect the result.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1_501'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1_501", "M1_501 Pohyblivá zložka"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M1_501 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M1_501"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' 'M4501' has no underscore. The alias code, resource key, property name and EvaluateAlias
  ''' argument must still match character for character.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4501'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4501", "M4501 Odmena manažéra"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M4501 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M4501"))
      End If
    End Get
  End Property

  ''' <summary>
  ''' Last total in the region, keyed to 'M801'. Like the others, it returns 0D when
  ''' AplikaciaDataEcoSun is missing and otherwise sums the matching Ciastka.
  ''' </summary>
  <PersistentAliasAttribute("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M801'].Sum(Ciastka)"),
   DXDisplayNameAttribute(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M801", "M801 Osobné ohodnotenie"),
   ShowInGridAttribute(),
   GroupFieldAttribute("Položky Základná mzda")>
  Public ReadOnly Property M801 As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then
        Return 0D
      Else
        Return CDec(EvaluateAlias("M801"))
      End If
    End Get
  End Property

#End Region

End Class

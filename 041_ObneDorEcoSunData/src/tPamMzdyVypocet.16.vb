' Exposes hour totals for one payroll calculation record as read-only Decimal properties, one per
' payroll item code, each backed by an XPO persistent alias. Every alias is a free join over
' tPamMzdyVypocetPolozky items. It keeps items whose employment matches (this record's PracPomer
' against the item's PracovnyPomer) and whose month and year match, filters them to a single
' MzdovaPolozka.Kod, and sums their Ciastka. The getters evaluate that expression in memory
' through EvaluateAlias, while the attribute lets XPO use the same expression when a query refers
' to the property by name. Most getters first check Uow.AplikaciaDataEcoSun and return zero when
' it is Nothing, and the other attributes only shape how the properties are shown.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tPamMzdyVypocet
   Inherits XpoEcoSun

#Region "Public Properties"

   ''' <summary>
   ''' In the free-join criteria, ^ refers to this tPamMzdyVypocet, while unqualified names such as
   ''' PracovnyPomer, Mesiac, Rok, MzdovaPolozka and Ciastka belong to each joined item. Only items
   ''' for the same employment, month and year with code M3_659 are summed. The fourth DXDisplayName
   ''' argument is the fallback caption used when the EcoSunDataRes resource has no M3_659 entry.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_659'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_659", "M3_659 Odpr. hod. Poľsko")> Public ReadOnly Property M3_659 As Decimal
      Get
         ' Short-circuits to zero before any item lookup when Uow.AplikaciaDataEcoSun is Nothing,
         ' so the alias is not evaluated in that state.
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         ' EvaluateAlias finds the PersistentAlias by property name, so this string must stay
         ' identical to the property name; renaming one without the other breaks the link. The
         ' Object result is converted to Decimal on return, and a Nothing result becomes 0.
         Return EvaluateAlias("M3_659")
      End Get
   End Property

   ''' <summary>
   ''' Same pattern with code M578_127; codes are compared as whole strings, so only items whose Kod
   ''' is exactly M578_127 contribute.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M578_127'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M578_127", "M578_127 Odprac. hodiny Nórsko")> Public ReadOnly Property M578_127 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M578_127")
      End Get
   End Property

   ''' <summary>
   ''' Worked example: items for this record's employment, month and year with Kod M246_127 and
   ''' Ciastka 7.5 and 8 give 15.5. An item with the same code but another month is dropped by the
   ''' ^.Mesiac condition.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M246_127'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M246_127", "M246_127 Odprac. hodiny Fínsko")> Public ReadOnly Property M246_127 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M246_127")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M056_127; items of another employment in the same month and year are excluded by
   ''' the PracovnyPomer condition.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M056_127'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M056_127", "M056_127 Odprac. hodiny Belgicko")> Public ReadOnly Property M056_127 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M056_127")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M528_127. Several items carrying the same code are added together, not
   ''' deduplicated.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M528_127'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M528_127", "M528_127 Odprac. hodiny Holandsko")> Public ReadOnly Property M528_127 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M528_127")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M208_127 with the same employment, month and year filter as its neighbours.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M208_127'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M208_127", "M208_127 Odprac. hodiny Dánsko")> Public ReadOnly Property M208_127 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M208_127")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M752_127; GroupField places it with the other hour and day items.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M752_127'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M752_127", "M752_127 Odprac. hodiny Švédsko")> Public ReadOnly Property M752_127 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M752_127")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M442_127 for this record's employment, month and year.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M442_127'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M442_127", "M442_127 Odprac. hodiny Luxembursko")> Public ReadOnly Property M442_127 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M442_127")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M616_127. Its caption and that of M3_659 both mention the same country, but the two
   ''' codes are filtered separately, so an item counts in only one of these totals.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M616_127'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M616_127", "M616_127 Odprac. hodiny Poľsko")> Public ReadOnly Property M616_127 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M616_127")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M791_127 through the same free join.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M791_127'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M791_127", "M791_127 Odprac. hodiny Španielsko")> Public ReadOnly Property M791_127 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M791_127")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M327; the filter needs an exact match, so an item coded M3270 would not be
   ''' included.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M327'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M327", "M327 Odpracované hodiny - úkol")> Public ReadOnly Property M327 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M327")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M427, kept apart from M327 by the exact code comparison.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M427'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M427", "M427 Odpracované hodiny - réžia")> Public ReadOnly Property M427 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M427")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M139. Example: items of 8 and 4 under M139 for this record plus an M195 item of 16
   ''' give M139 = 12, while M195 reports 16 on its own.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M139'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M139", "M139 Počet hodín dovolenka")> Public ReadOnly Property M139 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M139")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M4830 for this record's employment, month and year and returns the evaluated alias.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4830'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4830", "M4830 Poč. hodin Sick Days")> Public ReadOnly Property M4830 As Decimal
      Get
         Return EvaluateAlias("M4830")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M195; see the M139 example for how the two totals stay separate.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M195'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M195", "M195 Poč.hod. prepl. dov.")> Public ReadOnly Property M195 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M195")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M145 with the same join conditions.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M145'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M145", "M145 Prac.voľno s náhradou (hod.)")> Public ReadOnly Property M145 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M145")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M2_1452. The neighbouring M2_1453, M2_1454, M2_1455 and M2_1456 differ only in the
   ''' last digit, and each alias must carry its own code or two totals would count the same items.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1452'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1452", "M2_1452 PV s náhradou nesledované (hod.)")> Public ReadOnly Property M2_1452 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M2_1452")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M2_1456.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1456'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1456", "M2_1456 PV Odbory, zam.rada (hod.)")> Public ReadOnly Property M2_1456 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M2_1456")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M2_1453.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1453'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1453", "M2_1453 Prac.voľno bez náhrady (hod.)")> Public ReadOnly Property M2_1453 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M2_1453")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M2_1454; M3_1454 below shares the numeric tail but has a different prefix, so the
   ''' two totals do not overlap.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1454'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1454", "M2_1454 Sprev.čl.rodiny (hod.)")> Public ReadOnly Property M2_1454 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M2_1454")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M3_1454.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_1454'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_1454", "M3_1454 Sprev.čl.rod. dieťa (hod.)")> Public ReadOnly Property M3_1454 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M3_1454")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M2_1455.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1455'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1455", "M2_1455 Školské voľno (hod.)")> Public ReadOnly Property M2_1455 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M2_1455")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M197 for this record's employment, month and year.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M197'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M197", "M197 Poč.hod.nahr.vol.")> Public ReadOnly Property M197 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M197")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M183 by exact match, so items coded M4183, M5183 or M2_183 are not counted here
   ''' even though their codes contain 183.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M183'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M183", "M183 Poč.hod. nariad.voľno")> Public ReadOnly Property M183 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M183")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M4183, separate from M183 and M5183.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4183'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4183", "M4183 Poč.hod. nariad.voľno 80%")> Public ReadOnly Property M4183 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M4183")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M5183.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M5183'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M5183", "M5183 Poč.hod. nariad.voľno 100%")> Public ReadOnly Property M5183 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M5183")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M4184; M4185 below is a separate code and a separate total.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4184'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4184", "M4184 Poč.hod. 80% Kurzarbeit")> Public ReadOnly Property M4184 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M4184")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M4185 through the same free join and returns the evaluated alias.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M4185'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4185", "M4185 Poč.hod. 80-100% Kurzarbeit")> Public ReadOnly Property M4185 As Decimal
      Get
         Return EvaluateAlias("M4185")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M2_183.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_183'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_183", "M2_183 Poč.hod.povet. vplyvy")> Public ReadOnly Property M2_183 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M2_183")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M2_1086.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_1086'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_1086", "M2_1086 Poč.hod. štrajk")> Public ReadOnly Property M2_1086 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M2_1086")
      End Get
   End Property

   ''' <summary>
   ''' Sums code M916. Adding another total means copying this block and changing the code in the
   ''' criteria, the property name, the EvaluateAlias argument and the DXDisplayName key together.
   ''' </summary>
   <ShowInGrid(InGrid.Nezobrazovat), GroupField("Položky Hodiny / dni"), PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M916'].Sum(Ciastka)"), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M916", "M916 Poč. hodín v sobotu")> Public ReadOnly Property M916 As Decimal
      Get
         If Uow.AplikaciaDataEcoSun Is Nothing Then Return 0
         Return EvaluateAlias("M916")
      End Get
   End Property

#End Region

End Class

' Adds read-only Decimal properties to tPamMzdyVypocet whose values come from XPO persistent-alias
' expressions instead of stored columns. Most of them join to tPamMzdyVypocetPolozky items that
' share this record's PracPomer, Mesiac and Rok, and sum the Ciastka of the items whose
' MzdovaPolozka has one given Kod. Two others sum by MzdovaPolozka.Skupina, and two split Dan
' around CiastkaDan19. Every getter checks Uow.AplikaciaDataEcoSun first, then asks EvaluateAlias
' for the expression registered under its own name. Nothing is cached, so each read evaluates its
' expression again.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tPamMzdyVypocet
  Inherits XpoEcoSun

#Region "Hodiny, dni"

  ''' <summary>
  ''' The free join [&lt;tPamMzdyVypocetPolozky&gt;] scans item objects, and inside its brackets ^
  ''' means this record. An item qualifies when its PracovnyPomer equals this PracPomer and its
  ''' Mesiac and Rok equal this record's. Sum then adds Ciastka over the qualifying items whose
  ''' MzdovaPolozka.Kod is exactly 'M2_916'. For example, items of 4 and 3.5 give 7.5, and an item
  ''' coded 'M916' is skipped. Because this is a PersistentAlias, XPO can also use the same
  ''' expression in criteria and sorting.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_916'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_916", "M2_916 Poč. hodín v sobotu ZP")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M2_916() As Decimal
    Get
      ' Returning Nothing from a Decimal property yields 0D in VB. So when Uow has no
      ' AplikaciaDataEcoSun, the property reads as 0 and the join is never evaluated.
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      ' EvaluateAlias finds the alias by property name, and NameOf keeps that lookup tied to this
      ' property if it is renamed. If no item matches and the evaluation returns Nothing, CDec
      ' turns it into 0.
      Return CDec(EvaluateAlias(NameOf(M2_916)))
    End Get
  End Property

  ''' <summary>
  ''' The join and filter are the same as in M2_916; only the code differs. Codes are compared as
  ''' literal text, so 'M9162' and 'M2_9162' collect separate sets of items.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M9162'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M9162", "M9162 Poč. hodín v nedeľu")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M9162() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M9162)))
    End Get
  End Property

  ''' <summary>
  ''' If several items for the same PracPomer, Mesiac and Rok carry 'M2_9162', all of them are
  ''' added. Duplicate entries therefore raise the total and are not collapsed.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_9162'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_9162", "M2_9162 Poč. hodín v nedeľu ZP")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M2_9162() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M2_9162)))
    End Get
  End Property

  ''' <summary>
  ''' Each property in this region runs its own join. Reading all of them evaluates the item filter
  ''' once per property, with nothing shared between reads.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M036'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M036", "M036 Poč.hod.práce vo sv.")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M036() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M036)))
    End Get
  End Property

  ''' <summary>
  ''' An item whose Mesiac is 3 is not counted for a record whose Mesiac is 4, even when PracPomer
  ''' and Rok match. The total covers exactly one Mesiac and Rok pair.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M917'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M917", "M917 Poč.hod.nadčas.25 %")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M917() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M917)))
    End Get
  End Property

  ''' <summary>
  ''' 'M2917' is a different code from 'M917' above, so the two totals never draw on the same item.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2917'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2917", "M2917 Poč.hod.nadčas.35 %")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M2917() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M2917)))
    End Get
  End Property

  ''' <summary>
  ''' Ciastka is added with its sign. An item of -2 beside one of 10 gives 8, so negative items
  ''' lower the total.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M918'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M918", "M918 Poč.hod.nadč. 0-100 %")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M918() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M918)))
    End Get
  End Property

  ''' <summary>
  ''' Only the Kod of the linked MzdovaPolozka is compared. Any other attributes of that
  ''' MzdovaPolozka have no effect on which items are summed.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3918'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3918", "M3918 Poč.hod.nadč. v zahraničí")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M3918() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M3918)))
    End Get
  End Property

  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M919'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M919", "M919 Poč.hod.vo sviatok")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M919() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M919)))
    End Get
  End Property

  ''' <summary>
  ''' 'M920' and 'M3_920' below are summed separately, and neither property adds the other's items.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M920'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M920", "M920 Poč.hod.nočný prípl.")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M920() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M920)))
    End Get
  End Property

  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3_920'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3_920", "M3_920 Poč.hod.nočný prípl. ZP")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M3_920() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M3_920)))
    End Get
  End Property

  ''' <summary>
  ''' The getter still returns a Decimal when the matching items hold fractional values. CDec
  ''' converts the evaluated sum without rounding to whole numbers.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1_291'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1_291", "M1_291 Hod.prípl.sťaž a zdr.škod.pr.")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M1_291() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M1_291)))
    End Get
  End Property

  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M921'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M921", "M921 Poč.hod.prípl.II.sm.")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M921() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M921)))
    End Get
  End Property

  ''' <summary>
  ''' 'M922' and 'M3922' are matched independently. Changing the code string here leaves M3922
  ''' unaffected.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M922'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M922", "M922 Poč.hod.sťaž. prostr.")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M922() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M922)))
    End Get
  End Property

  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3922'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3922", "M3922 Poč.hod.sťaž. prostr. ZP")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M3922() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M3922)))
    End Get
  End Property

  ''' <summary>
  ''' Changing the Kod literal in the attribute is enough to change what this property sums. The
  ''' getter needs no edit, because it looks the alias up by name.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_9044'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_9044", "M2_9044 Poč.hod.výkon.prípl.")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M2_9044() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M2_9044)))
    End Get
  End Property

  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_9045'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_9045", "M2_9045 Poč.hod.zvárač.prípl.")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M2_9045() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M2_9045)))
    End Get
  End Property

  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_90115'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_90115", "M2_90115 Poč.hod.prítomn.prémia")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M2_90115() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M2_90115)))
    End Get
  End Property

  ''' <summary>
  ''' Items are tied to this record only through PracPomer, Mesiac and Rok, not through a direct
  ''' reference. An item entered under a different PracovnyPomer value is never seen here.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M181'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M181", "M181 Poč. hod. pohot. služba")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M181() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M181)))
    End Get
  End Property

  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M3181'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M3181", "M3181 Poč. hod. pohot. služba ZP")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M3181() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M3181)))
    End Get
  End Property

  ''' <summary>
  ''' 'M2_181' is distinct from 'M181' and 'M3181' above. Each of the three properties sums only its
  ''' own code.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_181'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_181", "M2_181 Poč. hod. neakt. na pracov.")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M2_181() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M2_181)))
    End Get
  End Property

  ''' <summary>
  ''' The expression only adds Ciastka. Whether a total counts days or hours depends entirely on
  ''' what the matching items store.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M1_138'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M1_138", "M1_138 Dni náhrada príjmu")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M1_138() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M1_138)))
    End Get
  End Property

  ''' <summary>
  ''' 'M138' and 'M1_138' above are separate codes, so the two properties can differ even for the
  ''' same record.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M138'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M138", "M138 Dni PN,Ošetrov.,Mater.")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M138() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M138)))
    End Get
  End Property

  ''' <summary>
  ''' If Uow.AplikaciaDataEcoSun is Nothing, this reads as 0, the same as when no 'M165' item
  ''' exists. A caller cannot tell the two cases apart from the value.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M165'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M165", "M165 Absencia v hodinách")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M165() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M165)))
    End Get
  End Property

  ''' <summary>
  ''' The result stays 0 until an item coded 'M180' is present for this record's PracPomer, Mesiac
  ''' and Rok.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer and ^.Mesiac = Mesiac and ^.Rok = Rok And MzdovaPolozka.Kod = 'M180'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M180", "M180 Poč. hod. nepl.voľno")> <ShowInGrid(InGrid.eDetail)>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M180() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M180)))
    End Get
  End Property

  ''' <summary>
  ''' The three properties from here on carry no ShowInGrid attribute, unlike those above. Their
  ''' expressions and getters follow the same pattern.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Kod = 'M4851'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_714", "M4851 Počet hodín rekondičný pobyt")>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M4851() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M4851)))
    End Get
  End Property

  ''' <summary>
  ''' Like every alias in this region, it sums Ciastka for items coded 'M4852' and returns 0 when
  ''' none exist.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Kod = 'M4852'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M4852", "M4852 Počet kal. dní rekondičný pobyt")>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M4852() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M4852)))
    End Get
  End Property

  ''' <summary>
  ''' The region ends here. The properties below derive their values from other members of this
  ''' class or from item groups, not from single codes.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Kod = 'M2_714'].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "M2_714", "M2_714 Hod. vyrovnanie KPČ")>
  <GroupField("Položky Hodiny / dni")>
  Public ReadOnly Property M2_714() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(M2_714)))
    End Get
  End Property

#End Region

  ''' <summary>
  ''' This takes the part of Dan that exceeds CiastkaDan19, but only when CiastkaDan19 is nonzero.
  ''' With Dan 300 and CiastkaDan19 200 the result is 100. With Dan 150 and CiastkaDan19 200 it is
  ''' 0, and with CiastkaDan19 0 it is also 0.
  ''' </summary>
  <PersistentAlias("Iif(CiastkaDan19<>0 And Dan>CiastkaDan19,Dan-CiastkaDan19,0)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Dan25", "Daň zrazená 25%")>
  Public ReadOnly Property Dan25() As Decimal
    Get
      ' The same Uow.AplikaciaDataEcoSun guard applies, so this reads as 0 when that value is
      ' Nothing.
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(Dan25)))
    End Get
  End Property

  ''' <summary>
  ''' This is the smaller of Dan and CiastkaDan19. With Dan 300 and CiastkaDan19 200 it gives 200,
  ''' which Dan25 complements to 300. With Dan 150 and CiastkaDan19 200 it gives 150. With
  ''' CiastkaDan19 0 and Dan 50 it gives 0, and Dan25 is 0 as well.
  ''' </summary>
  <PersistentAlias("Iif(Dan<=CiastkaDan19,Dan,CiastkaDan19)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Dan19", "Daň zrazená 19%")>
  Public ReadOnly Property Dan19() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(Dan19)))
    End Get
  End Property

  ''' <summary>
  ''' This filters on the numeric MzdovaPolozka.Skupina instead of Kod, summing every qualifying
  ''' item in group 10 whatever its code. An item counted by a Kod property above is also counted
  ''' here if its MzdovaPolozka has Skupina 10.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 10].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZakladneMzdySpolu", "Základné mzdy spolu")>
  <GroupField("Skupiny mzdy")>
  Public ReadOnly Property ZakladneMzdySpolu() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(ZakladneMzdySpolu)))
    End Get
  End Property

  ''' <summary>
  ''' Skupina holds one value per MzdovaPolozka, so an item falls into either this group-20 total or
  ''' the group-10 total above, never both. Items in other groups appear in neither.
  ''' </summary>
  <PersistentAlias("[<tPamMzdyVypocetPolozky>][^.PracPomer = PracovnyPomer And ^.Mesiac = Mesiac And ^.Rok = Rok And MzdovaPolozka.Skupina = 20].Sum(Ciastka)")>
  <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DoplnkyMzdySpolu", "Doplnky mzdy spolu")>
  <GroupField("Skupiny mzdy")>
  Public ReadOnly Property DoplnkyMzdySpolu() As Decimal
    Get
      If Uow.AplikaciaDataEcoSun Is Nothing Then Return Nothing
      Return CDec(EvaluateAlias(NameOf(DoplnkyMzdySpolu)))
    End Get
  End Property


End Class

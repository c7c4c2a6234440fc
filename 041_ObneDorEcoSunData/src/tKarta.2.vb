' Adds warehouse figures to the inventory card: two quantity totals computed by querying other
' cards in the same unit of work, and a family of per-period values defined as persistent alias
' formulas. The quantity totals match cards that share this card's Katalog. They then filter those
' cards by warehouse number, using either the user's own warehouse from the application settings
' or the set of warehouses flagged as central. The period properties, numbered 01 to 12 (01 to 08
' for opening values), each hold an XPO criteria expression in their PersistentAlias attribute and
' evaluate it on read. All of them are hidden from grids and placed in display groups by their
' GroupField path.
Imports System.ComponentModel
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports LinqToDB.Common
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tKarta
    Inherits XpoEcoSunStav
    Implements IOasisCeny

   ''' <summary>
   ''' Sums Stav over every card of the same Katalog stored in the current user's warehouse,
   ''' including this card when it lies there; every read runs a new query and nothing is cached.
   ''' </summary>
   <ShowInGrid(InGrid.Never), DXDisplayName(GetType(tKarta), "EcoSunDataRes", NameOf(StavNaMojomSklade), "Stav na mojom sklade"), GroupField("Aktuálne hodnoty v období|MJ")>
   Public ReadOnly Property StavNaMojomSklade As Decimal
      Get
         ' The null-conditional operator gives Nothing when the user's settings carry no Sklad, so
         ' a missing warehouse and a blank warehouse number both reach the zero branch below.
         Dim evo = Uow.AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.Sklad?.Cislo
         ' Without a warehouse number there is nothing to filter cards by, so the total is
         ' reported as zero and no query is sent.
         If String.IsNullOrEmpty(evo) Then
            Return 0
         Else
            ' The Katalog condition compares against this card's own catalogue object, so only
            ' cards of the same item are counted. Example: three cards of one catalogue with Stav
            ' 5, 2 and 7, where the first and third sit in the user's warehouse, give 12.
            Return (From s In Uow.Query(Of tKarta)()
                    Where s.Katalog Is Katalog AndAlso evo = s.Sklad.Cislo).Sum(Function(s) s.Stav)
         End If

      End Get
   End Property

   ''' <summary>
   ''' Same total as StavNaMojomSklade, but taken over every warehouse whose SkladCentraly flag is
   ''' set, so stock in several central warehouses adds up into one figure.
   ''' </summary>
   <ShowInGrid(InGrid.Never), DXDisplayName(GetType(tKarta), "EcoSunDataRes", NameOf(StavNaCentrale), "Stav na centrále"), GroupField("Aktuálne hodnoty v období|MJ")>
   Public ReadOnly Property StavNaCentrale As Decimal
      Get
         ' The central warehouse numbers are fetched first and materialised with ToList, so the
         ' second query receives them as a fixed list for Contains.
         Dim evq = (From x In Uow.Query(Of tSklad)()
                    Where x.SkladCentraly
                    Select x.Cislo).ToList
         ' With no warehouse flagged as central the list is empty, and the property returns 0
         ' instead of running a query with an empty Contains list.
         If evq Is Nothing OrElse evq.Count = 0 Then
            Return 0
         Else
            ' Example: two central warehouses hold cards of this Katalog with Stav 4 and 6, giving
            ' 10; a card of the same Katalog in a non-central warehouse is left out.
            Return (From s In Uow.Query(Of tKarta)()
                    Where s.Katalog Is Katalog AndAlso evq.Contains(s.Sklad.Cislo)
                    ).Sum(Function(s) s.Stav)
         End If
      End Get
   End Property

   ''' <summary>
   ''' Each VydajSklad property values the outgoing quantity of one period as VEnn plus VInn, priced
   ''' at the catalogue's CenaPriem for the same period. Example: VE03 = 4, VI03 = 1 and
   ''' Katalog.CenaPriem03 = 2.50 give VydajSklad03 = 12.50. The period suffix must agree in all
   ''' three names, or the quantity is priced at another period's price.
   ''' </summary>
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE01+VI01)*Katalog.CenaPriem01"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad01), "VydajSklad01"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad01 As Decimal
      Get
         ' EvaluateAlias computes the formula from this property's PersistentAlias attribute for
         ' this object. The getter and any database-side filtering or sorting on the property
         ' therefore share one definition, and editing the attribute string changes both.
         Return Me.EvaluateAlias(NameOf(VydajSklad01))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE02+VI02)*Katalog.CenaPriem02"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad02), "VydajSklad02"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad02 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(VydajSklad02))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE03+VI03)*Katalog.CenaPriem03"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad03), "VydajSklad03"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad03 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(VydajSklad03))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE04+VI04)*Katalog.CenaPriem04"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad04), "VydajSklad04"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad04 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(VydajSklad04))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE05+VI05)*Katalog.CenaPriem05"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad05), "VydajSklad05"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad05 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(VydajSklad05))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE06+VI06)*Katalog.CenaPriem06"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad06), "VydajSklad06"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad06 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(VydajSklad06))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE07+VI07)*Katalog.CenaPriem07"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad07), "VydajSklad07"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad07 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(VydajSklad07))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE08+VI08)*Katalog.CenaPriem08"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad08), "VydajSklad08"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad08 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(VydajSklad08))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE09+VI09)*Katalog.CenaPriem09"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad09), "VydajSklad09"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad09 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(VydajSklad09))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE10+VI10)*Katalog.CenaPriem10"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad10), "VydajSklad10"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad10 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(VydajSklad10))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE11+VI11)*Katalog.CenaPriem11"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad11), "VydajSklad11"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad11 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(VydajSklad11))
      End Get
   End Property
   ''' <summary>
   ''' VydajSklad12 closes the issue series, so there is one valued issue property for each period
   ''' from 01 to 12.
   ''' </summary>
   <ShowInGrid(InGrid.Never), PersistentAlias("(VE12+VI12)*Katalog.CenaPriem12"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(VydajSklad12), "VydajSklad12"), GroupField("Výdaj|Výdaj externý (skl.hodnota)")>
   Public ReadOnly Property VydajSklad12 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(VydajSklad12))
      End Get
   End Property

   ''' <summary>
   ''' Each PrijemSklad property adds three amounts exactly as stored (ONnn, SumaPEnn, SumaPIOPnn),
   ''' and only the PInn quantity is priced, at CenaPriemnn. Example: ON05 = 10, SumaPE05 = 100,
   ''' SumaPIOP05 = 5, PI05 = 2 and CenaPriem05 = 3 give 10 + 100 + 5 + 6 = 121.
   ''' </summary>
   <ShowInGrid(InGrid.Never), PersistentAlias("ON01 + SumaPE01 + SumaPIOP01 + (PI01 * Katalog.CenaPriem01)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad01), "PrijemSklad01"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad01 As Decimal
      Get
         ' Multiplication binds before addition anyway; the parentheses around the product in the
         ' alias only make the pricing step explicit.
         Return Me.EvaluateAlias(NameOf(PrijemSklad01))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("ON02 + SumaPE02 + SumaPIOP02 + (PI02 * Katalog.CenaPriem02)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad02), "PrijemSklad02"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad02 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PrijemSklad02))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("ON03 + SumaPE03 + SumaPIOP03 + (PI03 * Katalog.CenaPriem03)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad03), "PrijemSklad03"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad03 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PrijemSklad03))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("ON04 + SumaPE04 + SumaPIOP04 + (PI04 * Katalog.CenaPriem04)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad04), "PrijemSklad04"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad04 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PrijemSklad04))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("ON05 + SumaPE05 + SumaPIOP05 + (PI05 * Katalog.CenaPriem05)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad05), "PrijemSklad05"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad05 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PrijemSklad05))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("ON06 + SumaPE06 + SumaPIOP06 + (PI06 * Katalog.CenaPriem06)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad06), "PrijemSklad06"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad06 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PrijemSklad06))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("ON07 + SumaPE07 + SumaPIOP07 + (PI07 * Katalog.CenaPriem07)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad07), "PrijemSklad07"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad07 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PrijemSklad07))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("ON08 + SumaPE08 + SumaPIOP08 + (PI08 * Katalog.CenaPriem08)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad08), "PrijemSklad08"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad08 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PrijemSklad08))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("ON09 + SumaPE09 + SumaPIOP09 + (PI09 * Katalog.CenaPriem09)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad09), "PrijemSklad09"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad09 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PrijemSklad09))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("ON10 + SumaPE10 + SumaPIOP10 + (PI10 * Katalog.CenaPriem10)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad10), "PrijemSklad10"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad10 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PrijemSklad10))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("ON11 + SumaPE11 + SumaPIOP11 + (PI11 * Katalog.CenaPriem11)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad11), "PrijemSklad11"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad11 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PrijemSklad11))
      End Get
   End Property
   ''' <summary>
   ''' The last receipt period uses suffix 12 in every term, matching VydajSklad12, so a period's
   ''' receipt and issue values are priced from the same CenaPriem column.
   ''' </summary>
   <ShowInGrid(InGrid.Never), PersistentAlias("ON12 + SumaPE12 + SumaPIOP12 + (PI12 * Katalog.CenaPriem12)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PrijemSklad12), "PrijemSklad12"), GroupField("Príjem|Príjem externý (skl.hodnota)")>
   Public ReadOnly Property PrijemSklad12 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PrijemSklad12))
      End Get
   End Property

   ''' <summary>
   ''' The PocHodnSklad properties shift the period by one: the opening value of period nn is the
   ''' A_Hodnota of period nn minus one. So PocHodnSklad01 reads A_Hodnota00 and PocHodnSklad05
   ''' reads A_Hodnota04, and renumbering either side breaks this offset.
   ''' </summary>
   <ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota00"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PocHodnSklad01), "Poč.hodnota 01"), GroupField("Stav|Počiatočný stav")>
   Public ReadOnly Property PocHodnSklad01 As Decimal
      Get
         ' Unlike the receipt and issue formulas, no price is applied here; the A_Hodnota value of
         ' the previous period is returned as it is.
         Return Me.EvaluateAlias(NameOf(PocHodnSklad01))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota01"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PocHodnSklad02), "Poč.hodnota 02"), GroupField("Stav|Počiatočný stav")>
   Public ReadOnly Property PocHodnSklad02 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PocHodnSklad02))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota02"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PocHodnSklad03), "Poč.hodnota 03"), GroupField("Stav|Počiatočný stav")>
   Public ReadOnly Property PocHodnSklad03 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PocHodnSklad03))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota03"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PocHodnSklad04), "Poč.hodnota 04"), GroupField("Stav|Počiatočný stav")>
   Public ReadOnly Property PocHodnSklad04 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PocHodnSklad04))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota04"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PocHodnSklad05), "Poč.hodnota 05"), GroupField("Stav|Počiatočný stav")>
   Public ReadOnly Property PocHodnSklad05 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PocHodnSklad05))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota05"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PocHodnSklad06), "Poč.hodnota 06"), GroupField("Stav|Počiatočný stav")>
   Public ReadOnly Property PocHodnSklad06 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PocHodnSklad06))
      End Get
   End Property
   <ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota06"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PocHodnSklad07), "Poč.hodnota 07"), GroupField("Stav|Počiatočný stav")>
   Public ReadOnly Property PocHodnSklad07 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PocHodnSklad07))
      End Get
   End Property
   ''' <summary>
   ''' The opening-value series ends at period 08, taken from A_Hodnota07.
   ''' </summary>
   <ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota07"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(PocHodnSklad08), "Poč.hodnota 08"), GroupField("Stav|Počiatočný stav")>
   Public ReadOnly Property PocHodnSklad08 As Decimal
      Get
         Return Me.EvaluateAlias(NameOf(PocHodnSklad08))
      End Get
   End Property

End Class

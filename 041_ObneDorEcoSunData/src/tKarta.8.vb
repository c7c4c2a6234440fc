' Extends the persistent tKarta card with accounting links, variant filtering and variant
' roll-ups. The first group holds references to analytic accounts, payment-diary movement
' classifications and an HS record; each setter routes through XPO's SetPropertyValue. The shared
' Variant* properties build filter criteria from the catalog's VariantTyp, but only when the
' "FenrevelModulyVarianty" visibility flag is on. Otherwise they return Nothing. The
' Varianty/VariantRodic association links a card to its child variant cards, and the
' PersistentAlias columns either sum a value over those children or fall back to the card's own
' value.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.Linq
Imports ObneDor.Fw.Base

Partial Public Class tKarta
  Inherits XpoEcoSunStav
  Implements IOasisCeny

#Region "Deklarácie"

#End Region

#Region "Properties"

#Region "Účtovanie"
  ' Účet výnosový - Účet výnosový
  <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "UcetVynosovy", "Účet výnosový")>
  <HromadnaZmenaPovolena("Ucet")>
  Public Property UcetVynosovy() As tUcetAnalytika
    Get
      Return _ucetVynosovy
    End Get
    Set(value As tUcetAnalytika)
      ' SetPropertyValue assigns the backing field and raises XPO's change notification under the
      ' name "UcetVynosovy", so the string must stay equal to the property name or bindings and
      ' change tracking will not see the update.
      SetPropertyValue("UcetVynosovy", _ucetVynosovy, value)
    End Set
  End Property

  ' Účet nákladový - Účet nákladový
  <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "UcetVynosovy", "Účet nákladový")>
  <HromadnaZmenaPovolena("Ucet")>
  Public Property UcetNakladovy() As tUcetAnalytika
    Get
      Return _ucetNakladovy
    End Get
    Set(value As tUcetAnalytika)
      SetPropertyValue("UcetNakladovy", _ucetNakladovy, value)
    End Set
  End Property

  ' Účet obstarania - Účet obstarania
  <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "UcetVynosovy", "Účet obstarania")>
  <HromadnaZmenaPovolena("Ucet")>
  Public Property UcetObstarania() As tUcetAnalytika
    Get
      Return _ucetObstarania
    End Get
    Set(value As tUcetAnalytika)
      SetPropertyValue("UcetObstarania", _ucetObstarania, value)
    End Set
  End Property

  ' Účet skladový - Účet skladový
  <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "UcetVynosovy", "Účet skladový")>
  <HromadnaZmenaPovolena("Ucet")>
  Public Property UcetSkladovy() As tUcetAnalytika
    Get
      Return _ucetSkladovy
    End Get
    Set(value As tUcetAnalytika)
      SetPropertyValue("UcetSkladovy", _ucetSkladovy, value)
    End Set
  End Property

  ' Účet neskladový - Účet neskladový
  <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "UcetVynosovy", "Účet neskladový")>
  <HromadnaZmenaPovolena("Ucet")>
  Public Property UcetNeskladovy() As tUcetAnalytika
    Get
      Return _ucetNeskladovy
    End Get
    Set(value As tUcetAnalytika)
      SetPropertyValue("UcetNeskladovy", _ucetNeskladovy, value)
    End Set
  End Property

  ''' <summary>
  ''' The two movement classifications share the "DruhPohybu" group argument, separate from the
  ''' "Ucet" group of the accounts above.
  ''' </summary>
  <DXDisplayName(GetType(tSklad), "EcoSunDataRes", "PohybCleneniePrijem", "Pohyb PD - príjmy")>
  <HromadnaZmenaPovolena("DruhPohybu")>
  Public Property PohybCleneniePrijem() As tPohybCleneniePenaznyDennik
    Get
      Return _pohybCleneniePrijem
    End Get
    Set(value As tPohybCleneniePenaznyDennik)
      ' As with the accounts, the string passed here must match the property name for XPO change
      ' tracking to report the right member.
      SetPropertyValue("PohybCleneniePrijem", _pohybCleneniePrijem, value)
    End Set
  End Property

  <DXDisplayName(GetType(tSklad), "EcoSunDataRes", "PohybClenenieVydaj", "Pohyb PD - výdavky")>
  <HromadnaZmenaPovolena("DruhPohybu")>
  Public Property PohybClenenieVydaj() As tPohybCleneniePenaznyDennik
    Get
      Return _pohybClenenieVydaj
    End Get
    Set(value As tPohybCleneniePenaznyDennik)
      SetPropertyValue("PohybClenenieVydaj", _pohybClenenieVydaj, value)
    End Set
  End Property

#End Region

  ''' <summary>
  ''' HS is the only property here tagged with the "Cislo" group argument.
  ''' </summary>
  <HromadnaZmenaPovolena("Cislo")>
  Public Property HS() As tHS
    Get
      Return _hS
    End Get
    Set(value As tHS)
      SetPropertyValue("HS", _hS, value)
    End Set
  End Property

#End Region

#Region "Odvodené stĺpce"
  ''' <summary>
  ''' The iif branches on the catalog's VariantTyp: when it equals 10, the result is the sum of Stav
  ''' over the Varianty children and the card's own Stav is ignored. Otherwise the card's own Stav
  ''' is returned. For example, a card of type 10 whose three variants hold 2, 5 and 0 yields 7.
  ''' </summary>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyStav", "Stav variantov")>
  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Stav), Stav)")>
  Public ReadOnly Property VariantyStav() As Decimal
    Get
      ' EvaluateAlias evaluates the PersistentAlias expression above against this object, and CDec
      ' converts the boxed result to Decimal.
      Return CDec(EvaluateAlias("VariantyStav"))
    End Get
  End Property

  ''' <summary>
  ''' Same pattern as VariantyStav, applied to DisponibilnyStav.
  ''' </summary>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyDisponibilnyStav", "Disponibilný stav variantov")>
  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(DisponibilnyStav), DisponibilnyStav)")>
  Public ReadOnly Property VariantyDisponibilnyStav() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyDisponibilnyStav"))
    End Get
  End Property

#Region "Varianty"

  ''' <summary>
  ''' Kritérium zobrazenia vo formulároch s variantami - v karte, stavy regálov, sklady, dokladIO detail
  ''' </summary>
  Public Shared ReadOnly Property VariantCriteria(ByVal pAppData As AplikaciaDataEcosun) As CriteriaOperator
    Get
      ' With the variants module hidden, the property returns Nothing instead of a criterion, so
      ' variant type does not restrict the listing.
      If pAppData.DajViditelnost("FenrevelModulyVarianty") = False Then
        Return Nothing

      Else
        ' String.Format produces "(IsNull(Katalog.VariantTyp)) Or (Katalog.VariantTyp = ?) Or
        ' (Katalog.VariantTyp = ?)". The two ? placeholders are bound in order to Ziadny and
        ' Sumarny. Cards with no variant type, type Ziadny or type Sumarny pass the filter, and a
        ' card with any other type, such as Variant, is filtered out.
        Return CriteriaOperator.Parse(String.Format("(IsNull({0}.{1})) Or ({2}.{3} = ?) Or ({4}.{5} = ?)", "Katalog", NameOf(tKatalog.VariantTyp), "Katalog", NameOf(tKatalog.VariantTyp), "Katalog", NameOf(tKatalog.VariantTyp)), tKatalog.eVariantTyp.Ziadny, tKatalog.eVariantTyp.Sumarny)
      End If
    End Get
  End Property

  ''' <summary>
  ''' Kritérium zobrazenia vo formulároch s variantami - v karte, stavy regálov, sklady, dokladIO detail - iba sumárne (aby sa mohol prepnúť typ aj vtedy keď sa zadá nejaký variant a potom radia iba sumárne)
  ''' </summary>
  Public Shared ReadOnly Property VariantCriteriaLenSumarne(ByVal pAppData As AplikaciaDataEcosun) As CriteriaOperator
    Get
      ' Same visibility gate as VariantCriteria; each criteria property repeats it so that any of
      ' them can be called independently.
      If pAppData.DajViditelnost("FenrevelModulyVarianty") = False Then
        Return Nothing

      Else
        ' Gives "(Katalog.VariantTyp = ?)" bound to Sumarny, so only summary cards match. Unlike
        ' VariantCriteria, cards with a null VariantTyp do not pass.
        Return CriteriaOperator.Parse(String.Format("({0}.{1} = ?)", "Katalog", NameOf(tKatalog.VariantTyp)), tKatalog.eVariantTyp.Sumarny)
      End If
    End Get
  End Property

  ''' <summary>
  ''' Takes the base AplikaciaData rather than AplikaciaDataEcosun, because only DajViditelnost is
  ''' used, not Ecosun settings.
  ''' </summary>
  Public Shared ReadOnly Property VariantCriteriaLenVarianty(ByVal pAppData As AplikaciaData) As CriteriaOperator
    Get
      If pAppData.DajViditelnost("FenrevelModulyVarianty") = False Then
        Return Nothing

      Else
        ' Matches only cards whose catalog type equals eVariantTyp.Variant; null types fail the
        ' equality and are excluded.
        Return CriteriaOperator.Parse(String.Format("{0}.{1} = ?", "Katalog", NameOf(tKatalog.VariantTyp)), tKatalog.eVariantTyp.Variant)
      End If
    End Get
  End Property

  Public Shared ReadOnly Property VariantCriteriaBezVariantov(ByVal pAppData As AplikaciaData) As CriteriaOperator
    Get
      If pAppData.DajViditelnost("FenrevelModulyVarianty") = False Then
        Return Nothing

      Else
        ' Keeps cards with a null or Ziadny variant type, so both summary cards and individual
        ' variants are dropped.
        Return CriteriaOperator.Parse(String.Format("(IsNull({0}.{1})) Or ({2}.{3} = ?)", "Katalog", NameOf(tKatalog.VariantTyp), "Katalog", NameOf(tKatalog.VariantTyp)), tKatalog.eVariantTyp.Ziadny)
      End If
    End Get
  End Property

  ''' <summary>
  ''' kritérium zobrazenia vo formulároch s variantami - v kartách pre vstupné a výstupné doklady
  ''' </summary>
  Public Shared ReadOnly Property VariantCriteriaPreDoklady(ByVal pAppData As AplikaciaDataEcosun) As CriteriaOperator
    Get
      If pAppData.DajViditelnost("FenrevelModulyVarianty") = False Then
        Return Nothing

      Else
        ' The global VariantyTypZobrazenia setting chooses which card kinds document forms offer.
        ' Sumarne falls back to VariantCriteria, and Varianty builds its own filter.
        Select Case pAppData.Nastavenia.GlobalOasis.VariantyTypZobrazenia
          Case eVariantyTypZobrazenia.Sumarne
            Return VariantCriteria(pAppData)

          Case eVariantyTypZobrazenia.Varianty
            ' "<> ?" bound to Sumarny admits plain cards and individual variants but hides summary
            ' cards. The IsNull branch is kept because a comparison against a null column matches
            ' no row under SQL's three-valued logic, so without it cards with no variant type
            ' would disappear.
            Return CriteriaOperator.Parse(String.Format("(IsNull({0}.{1})) Or ({2}.{3} <> ?)", "Katalog", NameOf(tKatalog.VariantTyp), "Katalog", NameOf(tKatalog.VariantTyp)), tKatalog.eVariantTyp.Sumarny)

          ' Any other setting value applies no variant filter, the same result as a hidden module.
          Case Else
            Return Nothing
        End Select
      End If
    End Get
  End Property

#Region "Sumárna karta"

  ''' <summary>
  ''' Aggregated makes the children part of this card in XPO, so deleting the card deletes its
  ''' variants. The association named "Karta-Varianty" is paired with VariantRodic. DirectCast
  ''' throws if GetCollection does not return an XPCollectionSun.
  ''' </summary>
  <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Varianty", "Varianty")>
  <Aggregated(), Association("Karta-Varianty", GetType(tKarta)), GroupField("Varianty")>
  Public ReadOnly Property Varianty() As XPCollectionSun
    Get
      Return DirectCast(GetCollection(STR_Varianty), XPCollectionSun)
    End Get
  End Property

  ''' <summary>
  ''' This is the reference side of the "Karta-Varianty" association: assigning a parent here puts
  ''' the card into that parent's Varianty collection, and XPO keeps both sides consistent.
  ''' </summary>
  <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "VariantRodic", "Sumárna karta"), Association("Karta-Varianty"), GroupField("Varianty")>
  Public Property VariantRodic() As tKarta
    Get
      Return _variantRodic
    End Get
    Set(value As tKarta)
      SetPropertyValue("VariantRodic", _variantRodic, value)
    End Set
  End Property

  ''' <summary>
  ''' Unlike the monthly columns, this value has no PersistentAlias; it is resolved through
  ''' DajStlpecZaObdobie by the name "VariantyVE".
  ''' </summary>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE", "VE variantov *")>
  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  Public ReadOnly Property VariantyVE() As Decimal
    Get
      Return DajStlpecZaObdobie("VariantyVE")
    End Get
  End Property

  ''' <summary>
  ''' Each monthly VE column (01 through 12) uses the same iif as VariantyStav: a card of type 10
  ''' sums VE for that month across its children, and any other card reports its own VE. Because the
  ''' expression goes into the criteria, it can also be evaluated in queries, not only in memory.
  ''' </summary>
  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE01", "VE variantov 01")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE01), VE01)")>
  Public ReadOnly Property VariantyVE01() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE01"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE02", "VE variantov 02")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE02), VE02)")>
  Public ReadOnly Property VariantyVE02() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE02"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE03", "VE variantov 03")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE03), VE03)")>
  Public ReadOnly Property VariantyVE03() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE03"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE04", "VE variantov 04")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE04), VE04)")>
  Public ReadOnly Property VariantyVE04() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE04"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE05", "VE variantov 05")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE05), VE05)")>
  Public ReadOnly Property VariantyVE05() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE05"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE06", "VE variantov 06")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE06), VE06)")>
  Public ReadOnly Property VariantyVE06() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE06"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE07", "VE variantov 07")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE07), VE07)")>
  Public ReadOnly Property VariantyVE07() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE07"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE08", "VE variantov 08")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE08), VE08)")>
  Public ReadOnly Property VariantyVE08() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE08"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE09", "VE variantov 09")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE09), VE09)")>
  Public ReadOnly Property VariantyVE09() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE09"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE10", "VE variantov 10")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE10), VE10)")>
  Public ReadOnly Property VariantyVE10() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE10"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE11", "VE variantov 11")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE11), VE11)")>
  Public ReadOnly Property VariantyVE11() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE11"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVE12", "VE variantov 12")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(VE12), VE12)")>
  Public ReadOnly Property VariantyVE12() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyVE12"))
    End Get
  End Property

  ''' <summary>
  ''' The yearly value adds the twelve monthly aliases rather than summing raw fields, so the
  ''' type-10 choice is made once per month. For example, 3 in month 01, 4 in month 02 and 0
  ''' elsewhere gives 7.
  ''' </summary>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyVErok", "VE variantov rok")>
  <ShowInGrid(InGrid.Nie), GroupField("Varianty"), FormatField(eFormatField.Mnozstvo)>
  <PersistentAlias("VariantyVE01+VariantyVE02+VariantyVE03+VariantyVE04+VariantyVE05+VariantyVE06+VariantyVE07+VariantyVE08+VariantyVE09+VariantyVE10+VariantyVE11+VariantyVE12")>
  Public ReadOnly Property VariantyVErok() As Decimal
    Get
      ' Evaluating this alias expands all twelve nested monthly aliases, so for a type-10 card
      ' each month's sum walks the Varianty collection.
      Return CDec(EvaluateAlias("VariantyVErok"))
    End Get
  End Property

  ''' <summary>
  ''' Like VariantyVE, the period value comes from DajStlpecZaObdobie under the name "VariantyTrzba"
  ''' rather than from an alias.
  ''' </summary>
  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba", "Tržby variantov *")>
  Public ReadOnly Property VariantyTrzba() As Decimal
    Get
      Return DajStlpecZaObdobie("VariantyTrzba")
    End Get
  End Property

  ''' <summary>
  ''' The monthly Trzba columns follow the same sum-or-own rule as the VE columns but carry no
  ''' FormatField attribute, so they are not marked with eFormatField.Mnozstvo.
  ''' </summary>
  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba01), Trzba01)")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba01", "Tržby variantov 01")>
  Public ReadOnly Property VariantyTrzba01() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyTrzba01"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba02), Trzba02)")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba02", "Tržby variantov 02")>
  Public ReadOnly Property VariantyTrzba02() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyTrzba02"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba03), Trzba03)")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba03", "Tržby variantov 03")>
  Public ReadOnly Property VariantyTrzba03() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyTrzba03"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba04), Trzba04)")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba04", "Tržby variantov 04")>
  Public ReadOnly Property VariantyTrzba04() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyTrzba04"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba05), Trzba05)")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba05", "Tržby variantov 05")>
  Public ReadOnly Property VariantyTrzba05() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyTrzba05"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba06), Trzba06)")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba06", "Tržby variantov 06")>
  Public ReadOnly Property VariantyTrzba06() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyTrzba06"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba07), Trzba07)")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba07", "Tržby variantov 07")>
  Public ReadOnly Property VariantyTrzba07() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyTrzba07"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba08), Trzba08)")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba08", "Tržby variantov 08")>
  Public ReadOnly Property VariantyTrzba08() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyTrzba08"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba09), Trzba09)")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba09", "Tržby variantov 09")>
  Public ReadOnly Property VariantyTrzba09() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyTrzba09"))
    End Get
  End Property

  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba10), Trzba10)")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba10", "Tržby variantov 10")>
  Public ReadOnly Property VariantyTrzba10() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyTrzba10"))
    End Get
  End Property

  ''' <summary>
  ''' The last Trzba alias has the same shape: for a type-10 card with two variants whose Trzba11
  ''' are 100 and 50, the result is 150, whatever the card's own Trzba11 holds.
  ''' </summary>
  <ShowInGrid(InGrid.Nie), GroupField("Varianty")>
  <PersistentAlias("iif(Katalog.VariantTyp = 10, [Varianty].Sum(Trzba11), Trzba11)")>
  <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VariantyTrzba11", "Tržby variantov 11")>
  Public ReadOnly Property VariantyTrzba11() As Decimal
    Get
      Return CDec(EvaluateAlias("VariantyTrzba11"))
    End Get
  End Property

#End Region

#End Region

#End Region

End Class

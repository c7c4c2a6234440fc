' Holds one part of the persisted catalogue card: the settings for price slot 8, VAT and unit
' references, the RTF note and its text copy, web shop membership, names in other languages,
' unit-of-measure collections and the variant hierarchy. Stored properties write through XPO's
' SetPropertyValue, which assigns the backing field and raises change notification. Alias
' properties compute their values from their PersistentAlias expressions through EvaluateAlias.
' The variant part works in layers. The static criteria return filters only while the
' "FenrevelModulyVarianty" visibility is on. VariantZapisuj sets VariantTyp from the children a
' card has, rewrites Cislo and Nazov for a variant and then pushes the parent's state down to
' every child.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class tKatalog : Inherits XpoEcoSunStav : Implements IOasisCeny, IStromKategorii

    ''' <summary>
    ''' The markup for price slot 8 is stored on the card and exposed through IOasisCeny, so shared
    ''' price code can read it without knowing the concrete slot property.
    ''' </summary>
    Public Property Prirazka8 As Decimal Implements IOasisCeny.Prirazka8
        Get
            Return _prirazka8
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Prirazka8), _prirazka8, value)
        End Set
    End Property

    ''' <summary>
    ''' Not stored. Each read hands slot number 8 and this card to DajAktualnuPrirazku, the same
    ''' helper the other price slots can call with their own number.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <GroupField("Predajné Ceny|Cena 8")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "AktualnaPrirazka8", "Aktuálna prirážka 8")>
    Public ReadOnly Property AktualnaPrirazka8 As Decimal
        Get
            Return DajAktualnuPrirazku(8, Me)
        End Get
    End Property

    <GroupField("Predajné Ceny|Cena 8")>
    <OpravnenieStlpca("VidietPredajneCeny")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky8", "Hodnota prirážky 8")>
    <ShowInGrid(InGrid.None)>
    Public ReadOnly Property HodnotaPrirazky8 As Decimal
        Get
            ' Also computed on every read, through DajHodnotuPrirazky with slot 8 and this card,
            ' so the value follows the card's current state rather than a saved figure.
            Return DajHodnotuPrirazky(8, Me)
        End Get
    End Property

    <ShowInGrid(InGrid.None)>
    <GroupField("Predajné Ceny|Cena 8")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(MjPreCenu8), "MJ pre cenu 8")>
    Public Property MjPreCenu8 As tMjPV
        Get
            Return _MjPreCenu8
        End Get
        Set(value As tMjPV)
            SetPropertyValue(Of tMjPV)(NameOf(MjPreCenu8), _MjPreCenu8, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Default)>
    <GroupField("Predajné Ceny|Cena 8")>
    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(DruhCeny8), "Druh ceny 8")>
    Public Property DruhCeny8 As eDruhCeny
        Get
            Return _druhCeny8
        End Get
        Set(value As eDruhCeny)
            SetPropertyValue(Of eDruhCeny)(NameOf(DruhCeny8), _druhCeny8, value)
        End Set
    End Property

    <GroupField("Predajné Ceny|Cena 8")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(Blokovana8), "Blokovaná cena 8")>
    Public Property Blokovana8 As Boolean
        Get
            Return _blokovana8
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Blokovana8), _blokovana8, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(DphSadzba), "DPH sadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _dphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(Of tDphSadzba)(NameOf(DphSadzba), _dphSadzba, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(KartaSkupina), "Karta skupina")>
    <HromadnaZmenaPovolena("Skupina")>
    Public Property KartaSkupina As tKartaSkupina
        Get
            Return _kartaSkupina
        End Get
        Set(value As tKartaSkupina)
            SetPropertyValue(Of tKartaSkupina)(NameOf(KartaSkupina), _kartaSkupina, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(MJ), "MJ")>
    <HromadnaZmenaPovolena("Kod")>
    Public Property MJ As tMJ
        Get
            Return _mj
        End Get
        Set(value As tMJ)
            SetPropertyValue(Of tMJ)(NameOf(MJ), _mj, value)
        End Set
    End Property

    <HromadnaZmenaPovolena("Kod")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(MJPreTlacStitkov), "MJ pre tlač štítkov")>
    Public Property MJPreTlacStitkov As tMJ
        Get
            Return _mJPreTlacStitkov
        End Get
        Set(value As tMJ)
            SetPropertyValue(Of tMJ)(NameOf(MJPreTlacStitkov), _mJPreTlacStitkov, value)
        End Set
    End Property

    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(PocetJednPreTlacStitkov), "Počet jedn.pre tlač štítkov")>
    Public Property PocetJednPreTlacStitkov As Decimal
        Get
            Return _PocetJednPreTlacStitkov
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PocetJednPreTlacStitkov), _PocetJednPreTlacStitkov, value)
        End Set
    End Property

    <Delayed("PoznamkaData"), Size(SizeAttribute.Unlimited)>
    <RtfObsahAttribute>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(Poznamka), "Poznámka")>
    Public Property Poznamka As String
        Get
            ' Delayed means XPO loads the RTF body on first access instead of with the row, so
            ' reading Poznamka in a grid loop costs one load per card.
            Return CStr(PoznamkaData.Value)
        End Get
        Set(value As String)
            ' After storing the RTF, the setter passes the same value to SetRtfText under the name
            ' PoznamkaText. Writing PoznamkaData.Value directly would skip that call.
            PoznamkaData.Value = value
            SetRtfText("PoznamkaText", value)
        End Set
    End Property

    <Delayed("PoznamkaDataText"), Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(PoznamkaText), "Poznámka text")>
    Public Property PoznamkaText As String
        Get
            Return CStr(PoznamkaDataText.Value)
        End Get
        Set(value As String)
            ' This setter stores the value as given and does not touch Poznamka, so the two can
            ' differ if PoznamkaText is set by itself.
            PoznamkaDataText.Value = value
        End Set
    End Property

    <HromadnaZmenaPovolena>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(WebObchod), "Webový obchod")>
    <GroupField("Web")>
    Public Property WebObchod As Boolean
        Get
            Return _webObchod
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(WebObchod), _webObchod, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited-length text that KodyWebObchodov and NazvyWebObchodov search for tWebObchod Oids.
    ''' The rows match by looking for each shop's Oid text anywhere inside this string.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <GroupField("Web")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(WebObchody), "Zoznam webových obchodov")>
    Public Property WebObchody As String
        Get
            Return _webObchody
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(WebObchody), _webObchody, value)
        End Set
    End Property

    ''' <summary>
    ''' ^ refers to this card inside the tWebObchod subquery. Each shop whose Oid, turned to text,
    ''' occurs in WebObchody adds its Kod to a ", "-joined list. For example, WebObchody "3;7"
    ''' yields the codes of shops 3 and 7.
    ''' </summary>
    <PersistentAlias("[<tWebObchod>][(^.WebObchody Like '%' + ToStr(Oid) + '%')].LISTAGG(Kod, ', ')")>
    <GroupField("Web")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(KodyWebObchodov), "Kódy web obchodov")>
    Public ReadOnly Property KodyWebObchodov As String
        Get
            Return EvaluateAlias(NameOf(KodyWebObchodov))
        End Get
    End Property

    <PersistentAlias("[<tWebObchod>][(^.WebObchody Like '%' + ToStr(Oid) + '%')].LISTAGG(Nazov, ', ')")>
    <GroupField("Web")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(NazvyWebObchodov), "Názvy web obchodov")>
    Public ReadOnly Property NazvyWebObchodov As String
        Get
            Return EvaluateAlias(NameOf(NazvyWebObchodov))
        End Get
    End Property

    <Size(150)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(JazykNazov1), "Názov pre jazyk 1")>
    Public Property JazykNazov1 As String
        Get
            Return _jazykNazov1
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(JazykNazov1), _jazykNazov1, value)
        End Set
    End Property

    <Size(150)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(JazykNazov2), "Názov pre jazyk 2")>
    Public Property JazykNazov2 As String
        Get
            Return _jazykNazov2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(JazykNazov2), _jazykNazov2, value)
        End Set
    End Property

    <Size(150)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(JazykNazov3), "Názov pre jazyk 3")>
    Public Property JazykNazov3 As String
        Get
            Return _jazykNazov3
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(JazykNazov3), _jazykNazov3, value)
        End Set
    End Property

    <Size(150)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(JazykNazov4), "Názov pre jazyk 4")>
    Public Property JazykNazov4 As String
        Get
            Return _jazykNazov4
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(JazykNazov4), _jazykNazov4, value)
        End Set
    End Property

    <Size(150)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(Jazyk1Nazov2), "Názov 2 pre jazyk 1")>
    Public Property Jazyk1Nazov2 As String
        Get
            Return _jazyk1Nazov2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Jazyk1Nazov2), _jazyk1Nazov2, value)
        End Set
    End Property

    <Size(150)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(Jazyk2Nazov2), "Názov 2 pre jazyk 2")>
    Public Property Jazyk2Nazov2 As String
        Get
            Return _jazyk2Nazov2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Jazyk2Nazov2), _jazyk2Nazov2, value)
        End Set
    End Property

    <Size(150)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(Jazyk3Nazov2), "Názov 2 pre jazyk 3")>
    Public Property Jazyk3Nazov2 As String
        Get
            Return _jazyk3Nazov2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Jazyk3Nazov2), _jazyk3Nazov2, value)
        End Set
    End Property

    <Size(150)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(Jazyk4Nazov2), "Názov 2 pre jazyk 4")>
    Public Property Jazyk4Nazov2 As String
        Get
            Return _jazyk4Nazov2
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Jazyk4Nazov2), _jazyk4Nazov2, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated one-to-many link to tVykonovaNorma. XPO deletes these rows together with the card
    ''' and loads them lazily through GetCollection under the association's property name.
    ''' </summary>
    <Aggregated, Association("Katalog-VykonovaNorma", GetType(tVykonovaNorma))>
    Public ReadOnly Property VykonovaNorma As XPCollectionSun
        Get
            Return GetCollection(NameOf(VykonovaNorma))
        End Get
    End Property

    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(Tolerancia), "Tolerancia")>
    Public Property Tolerancia As Decimal
        Get
            Return _tolerancia
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Tolerancia), _tolerancia, value)
        End Set
    End Property

    ''' <summary>
    ''' Joins DefiniciaMJ of every tMjPV row whose Katalog is this card with "; ". It gives an empty
    ''' or null result when the card has no extra units.
    ''' </summary>
    <PersistentAlias("[<tMjPV>][^.Oid = Katalog].LISTAGG(DefiniciaMJ,'; ')")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VypisaneVsetkyMJ", "Vedľajšie merné jednotky")>
    Public ReadOnly Property VypisaneVsetkyMJ As String
        Get
            Return EvaluateAlias(NameOf(VypisaneVsetkyMJ))
        End Get
    End Property

    <Aggregated, DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(VsetkyMJ), "Všetky MJ")>
    Public ReadOnly Property VsetkyMJ As XPCollectionSun(Of tMjPV)
        Get
            ' Every read builds a new collection, so a caller that iterates it several times
            ' should keep one reference. InTransaction makes the criteria also see unsaved tMjPV
            ' changes in this Session.
            Return New XPCollectionSun(Of tMjPV)(PersistentCriteriaEvaluationBehavior.InTransaction, Session, CriteriaOperator.Parse("Katalog = ?", Me)) With {
                                                 .NoSecurity = True}
        End Get
    End Property

    <Aggregated, DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(PrijmoveMJ), "Príjmové MJ")>
    Public ReadOnly Property PrijmoveMJ As XPCollectionSun(Of tMjPV)
        Get
            ' A unit counts as a receipt unit when UplatnitNa is PríjemVýdaj, Príjem or null.
            ' Units with no setting therefore show up in both PrijmoveMJ and VydajoveMJ.
            Return New XPCollectionSun(Of tMjPV)(PersistentCriteriaEvaluationBehavior.InTransaction, Session, CriteriaOperator.Parse("Katalog = ? And (UplatnitNa=? Or UplatnitNa=? Or isnull(UplatnitNa))", Me, eUplatnitMJ.PríjemVýdaj, eUplatnitMJ.Príjem)) With {.NoSecurity = True}
        End Get
    End Property

    <Aggregated, DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(VydajoveMJ), "Výdajové MJ")>
    Public ReadOnly Property VydajoveMJ As XPCollectionSun(Of tMjPV)
        Get
            ' Mirrors PrijmoveMJ with Výdaj in place of Príjem. A unit marked only Príjem is left
            ' out here.
            Return New XPCollectionSun(Of tMjPV)(PersistentCriteriaEvaluationBehavior.InTransaction, Session, CriteriaOperator.Parse("Katalog = ? And (UplatnitNa=? Or UplatnitNa=? Or isnull(UplatnitNa))", Me, eUplatnitMJ.PríjemVýdaj, eUplatnitMJ.Výdaj)) With {.NoSecurity = True}
        End Get
    End Property


    Public ReadOnly Property NeoddelitelnyObal As tMjPV
        Get
            ' Takes the first unit of type ObalNeoddeliteľný from a fresh VsetkyMJ query. It
            ' returns Nothing when there is none and follows the collection's order when there are
            ' several.
            Return VsetkyMJ.FirstOrDefault(Function(x) x.Typ = eTypMJ.ObalNeoddeliteľný)
        End Get
    End Property

    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(ZalohovanyJednorazovyObal), "Príznak, či je katalóg zálohovaný jednorazový obal")>
    Public Property ZalohovanyJednorazovyObal As Boolean
        Get
            Return _zalohovanyJednorazovyObal
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(ZalohovanyJednorazovyObal), _zalohovanyJednorazovyObal, value)
        End Set
    End Property

    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(Trvanlivost), "Trvanlivosť")>
    Public Property Trvanlivost As Decimal
        Get
            Return _trvanlivost
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Trvanlivost), _trvanlivost, value)
        End Set
    End Property

    <HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(DoporucenaPrirazka), "Doporučená prirážka")>
    Public Property DoporucenaPrirazka As Decimal
        Get
            Return _doporucenaPrirazka
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DoporucenaPrirazka), _doporucenaPrirazka, value)
        End Set
    End Property

    ''' <summary>
    ''' Ziadny, Sumarny and Variant take the implicit values 0, 1 and 2. The explicitly numbered
    ''' members are marked Browsable(False), so property editors do not list them.
    ''' </summary>
    Public Enum eVariantTyp
        Ziadny
        Sumarny
        [Variant]
        ' s13g002f: names of the other data version the document windows (002, issue 23) use
        <System.ComponentModel.Browsable(False)> ArticloveKarty_10 = 10
        ' The stock card picker's "all cards" choice (no variant filter; uPanelGridKarta's VyberVariantov list); no card is of it.
        <Global.System.ComponentModel.Browsable(False)> NeaplikovatVariant = -1
        ' s15g002q: the other data version's project card and recommended-catalogue-number variant (002 FormGenerovanieObjednavokZasoby, LorreRex)
        <System.ComponentModel.Browsable(False)> H_Projektu = 11
        <System.ComponentModel.Browsable(False)> N_doporucajuce_katalogove_cislo = 12
        ' s17g021f: names of the other version 021's VFP import (ImportVfpFENREVEL) uses; hidden: catalogue cards split by sub-warehouse
        <System.ComponentModel.Browsable(False)> KatalogovaPodskladova = 20
        <System.ComponentModel.Browsable(False)> Podskladova = 21
        ' s17g002z: the other data version's final-production variant (002 EditDelenie lists the cards of it that are in stock)
        <System.ComponentModel.Browsable(False)> VývrobaKonečný = 13
    End Enum

    ''' <summary>
    ''' Each of these static criteria returns Nothing when the variant module is not visible, so
    ''' callers that combine them get no extra filter in that case.
    ''' </summary>
    Public Shared ReadOnly Property VariantCriteria(pAppData As AplikaciaData) As CriteriaOperator
        Get
            Dim crit As CriteriaOperator = Nothing
            ' Builds "(IsNull(VariantTyp)) Or (VariantTyp = ?) Or (VariantTyp = ?)" with Ziadny
            ' and Sumarny. Single variants and the hidden types drop out, while plain and summary
            ' cards remain.
            If pAppData.DajViditelnost("FenrevelModulyVarianty") Then crit = CriteriaOperator.Parse(String.Format("(IsNull({0})) Or ({1} = ?) Or ({2} = ?)", "VariantTyp", "VariantTyp", "VariantTyp"), eVariantTyp.Ziadny, eVariantTyp.Sumarny)
            Return crit
        End Get
    End Property

    Public Shared ReadOnly Property VariantCriteriaLenSumarne(pAppData As AplikaciaData) As CriteriaOperator
        Get
            Dim crit As CriteriaOperator = Nothing
            ' Keeps only summary cards, the ones that VariantZapisuj marks as Sumarny because they
            ' have children.
            If pAppData.DajViditelnost("FenrevelModulyVarianty") Then crit = CriteriaOperator.Parse(String.Format("({0} = ?)", "VariantTyp"), eVariantTyp.Sumarny)
            Return crit
        End Get
    End Property

    Public Shared ReadOnly Property VariantCriteriaLenVarianty(pAppData As AplikaciaData) As CriteriaOperator
        Get
            Dim crit As CriteriaOperator = Nothing
            ' Keeps only individual variant cards. This criterion has no IsNull branch, so cards
            ' with a null type are excluded.
            If pAppData.DajViditelnost("FenrevelModulyVarianty") Then crit = CriteriaOperator.Parse(String.Format("{0} = ?", "VariantTyp"), eVariantTyp.Variant)
            Return crit
        End Get
    End Property

    Public Shared ReadOnly Property VariantCriteriaBezVariantov(pAppData As AplikaciaData) As CriteriaOperator
        Get
            Dim crit As CriteriaOperator = Nothing
            ' Keeps plain cards, that is a null type or Ziadny. Both summary cards and their
            ' variants are excluded.
            If pAppData.DajViditelnost("FenrevelModulyVarianty") Then crit = CriteriaOperator.Parse(String.Format("(IsNull({0})) Or ({1} = ?)", "VariantTyp", "VariantTyp"), eVariantTyp.Ziadny)
            Return crit
        End Get
    End Property

    Public Shared ReadOnly Property VariantCriteriaPreUkoloveListky(pAppData As AplikaciaData) As CriteriaOperator
        Get
            Dim crit As CriteriaOperator = Nothing
            ' Excludes only Sumarny. The explicit IsNull branch is needed because in the database
            ' a null VariantTyp would not satisfy "<> ?" on its own.
            If pAppData.DajViditelnost("FenrevelModulyVarianty") Then crit = CriteriaOperator.Parse(String.Format("(IsNull({0})) Or ({1} <> ?)", "VariantTyp", "VariantTyp"), eVariantTyp.Sumarny)
            Return crit
        End Get
    End Property

    <GroupField("Varianty")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(VariantTyp), "Typ variantu")>
    <Indexed>
    Public Property VariantTyp As eVariantTyp
        Get
            Return _variantTyp
        End Get
        Set(value As eVariantTyp)
            SetPropertyValue(Of eVariantTyp)(NameOf(VariantTyp), _variantTyp, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO's Indexed with "Cislo;VariantKod" builds one unique index over this column together with
    ''' Cislo and VariantKod, so the database rejects two cards that repeat the same triple.
    ''' </summary>
    <GroupField("Systémové polia")>
    <Size(38)>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(UniqueCisloVariantKod), "UniqueCisloVariantKod")>
    <Indexed("Cislo;VariantKod", Unique:=True, Name:=NameOf(UniqueCisloVariantKod))>
    Public Property UniqueCisloVariantKod As String
        Get
            Return _UniqueCisloVariantKod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(UniqueCisloVariantKod), _UniqueCisloVariantKod, value)
        End Set
    End Property

    <GroupField("Varianty")>
    <Indexed>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(VariantKod), "Kód variantu")>
    Public Property VariantKod As String
        Get
            Return _variantKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VariantKod), _variantKod, value)
        End Set
    End Property
    <GroupField("Varianty")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(VariantNazov), "Názov variantu")>
    Public Property VariantNazov As String
        Get
            Return _variantNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(VariantNazov), _variantNazov, value)
        End Set
    End Property
    ''' <summary>
    ''' Always returns Nazov. For a variant, VariantZapisuj has already copied VariantNazov into
    ''' Nazov, so after that call the variant's name is what appears here.
    ''' </summary>
    Public ReadOnly Property NazovAleboVariantNazov As String
        Get
            Return Nazov
        End Get
    End Property

    <GroupField("Varianty")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(VariantCena), "Cena variantu")>
    Public Property VariantCena As Decimal
        Get
            Return _variantCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(VariantCena), _variantCena, value)
        End Set
    End Property

    <GroupField("Varianty")>
    <Aggregated, Association("Katalog-Varianty", GetType(tKatalog))>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(Varianty), "Varianty")>
    Public ReadOnly Property Varianty As XPCollectionSun
        Get
            ' Forms the "Katalog-Varianty" association with VariantRodic, so the children are the
            ' cards whose VariantRodic is this card. Because the link is Aggregated, deleting a
            ' summary card also deletes its variants.
            Return GetCollection(STR_Varianty)
        End Get
    End Property

    <GroupField("Varianty")>
    <Association("Katalog-Varianty")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(VariantRodic), "Sumárny katalóg")>
    Public Property VariantRodic As tKatalog
        Get
            Return _variantRodic
        End Get
        Set(ByVal value As tKatalog)
            ' Setting the parent through SetPropertyValue lets XPO update the Varianty collections
            ' of both the old and the new parent.
            SetPropertyValue(Of tKatalog)(NameOf(VariantRodic), _variantRodic, value)
        End Set
    End Property

    <Association("TS-KaZlava", GetType(tTovarOdberatelZlava))>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(OdberatelskeZlavy), "Odberateľské zľavy")>
    Public ReadOnly Property OdberatelskeZlavy As XPCollectionSun
        Get
            Return GetCollection(NameOf(OdberatelskeZlavy))
        End Get
    End Property

    <NonPersistent>
    Private ReadOnly Property VariantyOddelovac As String
        Get
            ' The separator is read from the global settings once per card and cached in
            ' _VariantyOddelovac. A null or empty setting falls back to "-", and later changes to
            ' the setting do not reach a card that has already cached it.
            If _VariantyOddelovac Is Nothing Then
                _VariantyOddelovac = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.VariantyCisloOddelovac
                If String.IsNullOrEmpty(_VariantyOddelovac) Then _VariantyOddelovac = "-"
            End If
            Return _VariantyOddelovac
        End Get
    End Property
    <NonPersistent>
    <GroupField("Varianty")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(CisloVariantKod), "Číslo + Kód variantu")>
    Public ReadOnly Property CisloVariantKod As String
        Get
            ' A variant's number is built from the parent's number. With parent Cislo "A100",
            ' separator "-" and VariantKod "RED", the result is "A100-RED". This branch expects
            ' VariantRodic to be set whenever the type is Variant.
            If VariantTyp = eVariantTyp.Variant Then
                Return VariantRodic.Cislo + VariantyOddelovac + VariantKod
            End If
            Return Cislo
        End Get
    End Property

    <GroupField("Varianty")>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Nazov), '', Nazov), IIf(IsNullOrEmpty(VariantNazov), '', Concat('-', VariantNazov)))")>
    <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", NameOf(NazovVariantNazov), "Názov + Názov variantu")>
    Public ReadOnly Property NazovVariantNazov As String
        Get
            Dim x As Object = EvaluateAlias(NameOf(NazovVariantNazov))
            ' When both parts are null the alias evaluates to Nothing, and callers get an empty
            ' string instead.
            If x Is Nothing Then Return String.Empty
            Return x.ToString
        End Get
    End Property

    ''' <summary>
    ''' Keeps VariantTyp, Cislo and Nazov consistent with the card's position in the variant tree.
    ''' Run it on a parent after its own number is final, because each child derives its number from
    ''' the parent's Cislo.
    ''' </summary>
    Public Sub VariantZapisuj()
        ' When the global variant module is switched off, the card is left untouched, including
        ' its type and its children.
        If Not Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVarianty Then Exit Sub
        ' Having any children makes a card Sumarny, even if it was a Variant. A card that has both
        ' a parent and children therefore goes to the Else branch.
        If Varianty.Count > 0 Then VariantTyp = eVariantTyp.Sumarny
        If VariantRodic IsNot Nothing AndAlso VariantTyp = eVariantTyp.Variant Then
            Dim sklady = New XPCollectionSun(Of tSklad)(Uow)
            ' Cislo is overwritten with the parent's number plus separator and code, and Nazov
            ' with VariantNazov. Any number or name typed directly on a variant is replaced.
            Cislo = CisloVariantKod
            Nazov = VariantNazov
        Else
            ' A card with no children that did not take the variant branch becomes Ziadny. This
            ' also covers a card typed Variant whose VariantRodic is Nothing.
            If Varianty.Count = 0 Then VariantTyp = eVariantTyp.Ziadny
            For Each iVariant As tKatalog In Varianty
                ' Each child receives this card as its parent so that it can realign itself. The
                ' child's number comes from this card's Cislo.
                iVariant.VariantZmenPodlaRodica(Me)
            Next
        End If
    End Sub

End Class

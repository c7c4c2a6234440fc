' Defines tSklad, a persistent XPO object that holds a code and name, many flags and enum
' settings, and references to accounts, groups and other records, along with a computed CisloNazov
' and a LogString built from Cislo and Nazov. Every persistent value sits in a private field and
' is written through SetPropertyValue, so XPO tracks each change. On save, unless
' AplikacnaLogikaVypnuta is set, the object first gets an Oid if it has none. ZavedBodkovuKartu
' then makes sure a non-stock card exists for this tSklad and the catalog whose Cislo is ".", and
' it needs that Oid because its card lookups filter on it. The shared Zaved* functions find or
' create a card of one kind for a tSklad and catalog pair inside a caller's unit of work, and
' ZavedKartuNaSklad chooses among them by the catalog's Charakter.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

''' <summary>
''' Inherits XpoEcoSunRocna, which supplies the Oid, AplikacnaLogikaVypnuta, InitValidator,
''' EvaluateAlias and the Session that OnSaving casts. KeyPropertyForImport names Cislo as the key
''' property for import, which fits Cislo being the short identifying code used in CisloNazov and
''' LogString.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSunSklad)>
<NazovTabulky("Sklad", "Sklady")>
<ZachovatPriCisteni(eZachovat.Cislo)>
<KeyPropertyForImport("Cislo")>
Public Class tSklad
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' EditForm and GridForm are Shared, so there is one value per class rather than per record,
    ''' and other code is expected to assign them. Nothing in this class reads them.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    ''' <summary>
    ''' Takes a UnitOfWorkEcoSun rather than a plain XPO session. OnSaving later relies on this when
    ''' it casts Session back to UnitOfWorkEcoSun.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The base constructor binds the object to the session first. Then a new tSkladValidator
        ' is registered through ValidatorGlobal.PridajValidator, and the value it returns goes to
        ' InitValidator, so each instance built with this constructor gets its validation wired
        ' up.
        MyBase.InitValidator(ValidatorGlobal.PridajValidator(New tSkladValidator))
    End Sub

    ''' <summary>
    ''' The alias is an XPO criteria expression, so CisloNazov can be referenced in criteria like a
    ''' stored column, while EvaluateAlias computes it for the object in memory. Each null or empty
    ''' part becomes '' before Concat. For example, Cislo "A1" with Nazov Nothing gives "A1 ", and
    ''' two empty parts give a single space.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Cislo),'',Cislo),' ',IIf(IsNullOrEmpty(Nazov),'',Nazov))"),
        ShowInGrid(InGrid.Defaultne),
        DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(CisloNazov), "Číslo+Názov")>
    Public ReadOnly Property CisloNazov() As String
        Get
            Return EvaluateAlias(NameOf(CisloNazov))
        End Get
    End Property

    ''' <summary>
    ''' Size(20) limits the Cislo column to 20 characters. SetPropertyValue compares the old and new
    ''' value, updates the field passed by reference and raises change notification, and every
    ''' property below follows the same pattern.
    ''' </summary>
    Private _cislo As System.String
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(Cislo), "Číslo"), Size(20)>
    Public Property Cislo As System.String
        Get
            Return _cislo
        End Get
        Set(ByVal value As System.String)
            SetPropertyValue(Of System.String)(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    Private _nazov As System.String
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(Nazov), "Názov")>
    Public Property Nazov As System.String
        Get
            Return _nazov
        End Get
        Set(ByVal value As System.String)
            SetPropertyValue(Of System.String)(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Properties without a DXDisplayName attribute, such as this one, still persist normally. Only
    ''' the caption metadata is absent.
    ''' </summary>
    Private _Zapozickovy As System.Boolean
    Public Property Zapozickovy As System.Boolean
        Get
            Return _Zapozickovy
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(Zapozickovy), _Zapozickovy, value)
        End Set
    End Property

    Private _oOPP As System.Boolean
    Public Property OOPP As System.Boolean
        Get
            Return _oOPP
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(OOPP), _oOPP, value)
        End Set
    End Property

    Private _neviazany As System.Boolean
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(Neviazany), "Neviazaný")>
    Public Property Neviazany As System.Boolean
        Get
            Return _neviazany
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(Neviazany), _neviazany, value)
        End Set
    End Property

    Private _nezavisly As System.Boolean
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(Nezavisly), "Nezávislý")>
    Public Property Nezavisly As System.Boolean
        Get
            Return _nezavisly
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(Nezavisly), _nezavisly, value)
        End Set
    End Property

    Private _automatickyZakladatKarty As System.Boolean
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(AutomatickyZakladatKarty), "Automaticky zakladať karty")>
    Public Property AutomatickyZakladatKarty As System.Boolean
        Get
            Return _automatickyZakladatKarty
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(AutomatickyZakladatKarty), _automatickyZakladatKarty, value)
        End Set
    End Property

    Private _riadenyObjednavkami As System.Boolean
    Public Property RiadenyObjednavkami As System.Boolean
        Get
            Return _riadenyObjednavkami
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(RiadenyObjednavkami), _riadenyObjednavkami, value)
        End Set
    End Property

    Private _nezavislaSadzbaDPH As System.Boolean
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", NameOf(NezavislaSadzbaDPH), "Nezavislá sadzba DPH")>
    Public Property NezavislaSadzbaDPH As System.Boolean
        Get
            Return _nezavislaSadzbaDPH
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(NezavislaSadzbaDPH), _nezavislaSadzbaDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum-typed settings like this one are stored as the enum's underlying integer. A new record
    ''' therefore starts at whichever member has the value 0.
    ''' </summary>
    Private _povolitZaporNaSklade As eSkladPovolit
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", NameOf(PovolitZaporNaSklade), "Povoliť zápor")>
    Public Property PovolitZaporNaSklade As eSkladPovolit
        Get
            Return _povolitZaporNaSklade
        End Get
        Set(ByVal value As eSkladPovolit)
            SetPropertyValue(Of eSkladPovolit)(NameOf(PovolitZaporNaSklade), _povolitZaporNaSklade, value)
        End Set
    End Property

    Private _objDoOkamzitehoStavu As eSkladAnoNie
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", NameOf(ObjDoOkamzitehoStavu), "Objednávka len do ok.stavu")>
    Public Property ObjDoOkamzitehoStavu As eSkladAnoNie
        Get
            Return _objDoOkamzitehoStavu
        End Get
        Set(ByVal value As eSkladAnoNie)
            SetPropertyValue(Of eSkladAnoNie)(NameOf(ObjDoOkamzitehoStavu), _objDoOkamzitehoStavu, value)
        End Set
    End Property

    Private _povolitVydatNadDispStav As eSkladPovolit
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", NameOf(PovolitVydatNadDispStav), "Povoliť vydať nad disp.stav")>
    Public Property PovolitVydatNadDispStav As eSkladPovolit
        Get
            Return _povolitVydatNadDispStav
        End Get
        Set(ByVal value As eSkladPovolit)
            SetPropertyValue(Of eSkladPovolit)(NameOf(PovolitVydatNadDispStav), _povolitVydatNadDispStav, value)
        End Set
    End Property

    ''' <summary>
    ''' A reference property like this is persisted as the key of the referenced object. Assigning
    ''' Nothing leaves the link empty, and nothing in this class requires it to be set.
    ''' </summary>
    Private _zakazka As tPripad
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", NameOf(Zakazka), "Zákazka")>
    Public Property Zakazka As tPripad
        Get
            Return _zakazka
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue(Of tPripad)(NameOf(Zakazka), _zakazka, value)
        End Set
    End Property

    ''' <summary>
    ''' Organizacia is a plain reference with no logic in this class. It is not used by OnSaving or
    ''' by the card functions below.
    ''' </summary>
    Private _organizacia As tOrganizacia
    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", NameOf(Organizacia), "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property

    Private _vyrobny As System.Boolean
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", NameOf(Vyrobny), "Výrobný")>
    Public Property Vyrobny As System.Boolean
        Get
            Return _vyrobny
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(Vyrobny), _vyrobny, value)
        End Set
    End Property

    Private _nezavislePriemerneCeny As System.Boolean
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", NameOf(NezavislePriemerneCeny), "Nezávislé priemerné ceny")>
    Public Property NezavislePriemerneCeny As System.Boolean
        Get
            Return _nezavislePriemerneCeny
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(NezavislePriemerneCeny), _nezavislePriemerneCeny, value)
        End Set
    End Property

    Private _viacnasobneSkladovePozicie As System.Boolean
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", NameOf(ViacnasobneSkladovePozicie), "Viacnásobné skladové pozície")>
    Public Property ViacnasobneSkladovePozicie As System.Boolean
        Get
            Return _viacnasobneSkladovePozicie
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(ViacnasobneSkladovePozicie), _viacnasobneSkladovePozicie, value)
        End Set
    End Property

    ''' <summary>
    ''' The enum for this property is declared at the end of this class. A new tSklad starts at
    ''' Vypnute because an unassigned enum field holds 0.
    ''' </summary>
    Private _viacnasobneSkladovePozicieAlgoritmusVydaj As eViacnasobneSkladovePozicieAlgoritmusVydaj
    <ShowInGrid(InGrid.Vsetko)>
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(ViacnasobneSkladovePozicieAlgoritmusVydaj), "Algoritmus automatického výdaja viacnásobných skladových pozícií")>
    Public Property ViacnasobneSkladovePozicieAlgoritmusVydaj As eViacnasobneSkladovePozicieAlgoritmusVydaj
        Get
            Return _viacnasobneSkladovePozicieAlgoritmusVydaj
        End Get
        Set(ByVal value As eViacnasobneSkladovePozicieAlgoritmusVydaj)
            SetPropertyValue(Of eViacnasobneSkladovePozicieAlgoritmusVydaj)(NameOf(ViacnasobneSkladovePozicieAlgoritmusVydaj), _viacnasobneSkladovePozicieAlgoritmusVydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' Skupina and KartaSkupina are plain group references. The card functions in this class
    ''' neither read nor apply them when they create cards.
    ''' </summary>
    Private _skupina As tSkladSkupina
    Public Property Skupina As tSkladSkupina
        Get
            Return _skupina
        End Get
        Set(ByVal value As tSkladSkupina)
            SetPropertyValue(Of tSkladSkupina)(NameOf(Skupina), _skupina, value)
        End Set
    End Property

    ''' <summary>
    ''' SizeAttribute.Unlimited maps this column to unbounded text instead of XPO's default string
    ''' size, so a long value is not cut off. No format is checked here.
    ''' </summary>
    Private _notifikaciaMail As System.String
    <Size(SizeAttribute.Unlimited)>
    Public Property NotifikaciaMail As System.String
        Get
            Return _notifikaciaMail
        End Get
        Set(ByVal value As System.String)
            SetPropertyValue(Of System.String)(NameOf(NotifikaciaMail), _notifikaciaMail, value)
        End Set
    End Property

    ''' <summary>
    ''' TypKarty is stored on the tSklad but is not read by OnSaving or by the card functions. Each
    ''' card function sets the new card's Typ from its own fixed value instead.
    ''' </summary>
    Private _typKarty As eTypKarty
    Public Property TypKarty As eTypKarty
        Get
            Return _typKarty
        End Get
        Set(ByVal value As eTypKarty)
            SetPropertyValue(Of eTypKarty)(NameOf(TypKarty), _typKarty, value)
        End Set
    End Property

    Private _kartaSkupina As tKartaSkupina
    Public Property KartaSkupina As tKartaSkupina
        Get
            Return _kartaSkupina
        End Get
        Set(ByVal value As tKartaSkupina)
            SetPropertyValue(Of tKartaSkupina)(NameOf(KartaSkupina), _kartaSkupina, value)
        End Set
    End Property

    Private _skladHotovychVyrobkov As System.Boolean
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(SkladHotovychVyrobkov), "Sklad hotových výrobkov")>
    Public Property SkladHotovychVyrobkov As System.Boolean
        Get
            Return _skladHotovychVyrobkov
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(SkladHotovychVyrobkov), _skladHotovychVyrobkov, value)
        End Set
    End Property

    Private _skladHotovychVolnychVyrobkov As System.Boolean
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(SkladHotovychVolnychVyrobkov), "Sklad hotových voľných výrobkov")>
    Public Property SkladHotovychVolnychVyrobkov As System.Boolean
        Get
            Return _skladHotovychVolnychVyrobkov
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(SkladHotovychVolnychVyrobkov), _skladHotovychVolnychVyrobkov, value)
        End Set
    End Property

    Private _skladMaterialuASurovin As System.Boolean
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(SkladMaterialuASurovin), "Sklad materiálu a surovín")>
    Public Property SkladMaterialuASurovin As System.Boolean
        Get
            Return _skladMaterialuASurovin
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(SkladMaterialuASurovin), _skladMaterialuASurovin, value)
        End Set
    End Property

    Private _skladPolotovarov As System.Boolean
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(SkladPolotovarov), "Sklad polotovarov")>
    Public Property SkladPolotovarov As System.Boolean
        Get
            Return _skladPolotovarov
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(SkladPolotovarov), _skladPolotovarov, value)
        End Set
    End Property

    Private _skladPripravkov As System.Boolean
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(SkladPripravkov), "Sklad prípravkov")>
    Public Property SkladPripravkov As System.Boolean
        Get
            Return _skladPripravkov
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(SkladPripravkov), _skladPripravkov, value)
        End Set
    End Property

    Private _majetkovySklad As System.Boolean
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(MajetkovySklad), "Majetkový sklad")>
    Public Property MajetkovySklad As System.Boolean
        Get
            Return _majetkovySklad
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(MajetkovySklad), _majetkovySklad, value)
        End Set
    End Property

    ''' <summary>
    ''' The depreciation-related references here and below are independent optional links. This
    ''' class does not check them against MajetkovySklad or against one another.
    ''' </summary>
    Private _DruhPohybuMajetokZaradenie As tDruhPohybuMajetok
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", NameOf(DruhPohybuMajetokZaradenie), "Druh pohybu pre zaradenie do majetku")>
    Public Property DruhPohybuMajetokZaradenie() As tDruhPohybuMajetok
        Get
            Return _DruhPohybuMajetokZaradenie
        End Get
        Set(ByVal value As tDruhPohybuMajetok)
            SetPropertyValue(Of tDruhPohybuMajetok)(NameOf(DruhPohybuMajetokZaradenie), _DruhPohybuMajetokZaradenie, value)
        End Set
    End Property

    Private _DruhPohybuMajetokVyradenie As tDruhPohybuMajetok
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", NameOf(DruhPohybuMajetokVyradenie), "Druh pohybu pre vyradenie z majetku")>
    Public Property DruhPohybuMajetokVyradenie() As tDruhPohybuMajetok
        Get
            Return _DruhPohybuMajetokVyradenie
        End Get
        Set(ByVal value As tDruhPohybuMajetok)
            SetPropertyValue(Of tDruhPohybuMajetok)(NameOf(DruhPohybuMajetokVyradenie), _DruhPohybuMajetokVyradenie, value)
        End Set
    End Property

    Private _ucetMajetku As tUcetAnalytika
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", NameOf(UcetMajetku), "Účet majetku")>
    Public Property UcetMajetku As tUcetAnalytika
        Get
            Return _ucetMajetku
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetMajetku), _ucetMajetku, value)
        End Set
    End Property

    Private _ucetOpravok As tUcetAnalytika
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", NameOf(UcetOpravok), "Účet oprávok")>
    Public Property UcetOpravok As tUcetAnalytika
        Get
            Return _ucetOpravok
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetOpravok), _ucetOpravok, value)
        End Set
    End Property

    Private _ucetOdpisov As tUcetAnalytika
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", NameOf(UcetOdpisov), "Účet odpisov")>
    Public Property UcetOdpisov As tUcetAnalytika
        Get
            Return _ucetOdpisov
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetOdpisov), _ucetOdpisov, value)
        End Set
    End Property

    Private _danovaSkupina As tDanovaOdpisSkupinaMajetok
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", NameOf(DanovaSkupina), "Daňová odpis. skupina")>
    Public Property DanovaSkupina As tDanovaOdpisSkupinaMajetok
        Get
            Return _danovaSkupina
        End Get
        Set(ByVal value As tDanovaOdpisSkupinaMajetok)
            SetPropertyValue(Of tDanovaOdpisSkupinaMajetok)(NameOf(DanovaSkupina), _danovaSkupina, value)
        End Set
    End Property

    Private _uctovnaSkupina As tUctovnaOdpisSkupinaMajetok
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", NameOf(UctovnaSkupina), "Účtovná odpis. skupina")>
    Public Property UctovnaSkupina As tUctovnaOdpisSkupinaMajetok
        Get
            Return _uctovnaSkupina
        End Get
        Set(ByVal value As tUctovnaOdpisSkupinaMajetok)
            SetPropertyValue(Of tUctovnaOdpisSkupinaMajetok)(NameOf(UctovnaSkupina), _uctovnaSkupina, value)
        End Set
    End Property

    ''' <summary>
    ''' This is also an unbounded text column. The list it holds is kept as one string and is not
    ''' split or parsed anywhere in this class.
    ''' </summary>
    Private _zoznamTSpreStavyNaEshop As System.String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPohybMajetok), "EcoSunDataRes", NameOf(ZoznamTSpreStavyNaEshop), "Tov.skupiny pre stavy na eshop")>
    Public Property ZoznamTSpreStavyNaEshop As System.String
        Get
            Return _zoznamTSpreStavyNaEshop
        End Get
        Set(ByVal value As System.String)
            SetPropertyValue(Of System.String)(NameOf(ZoznamTSpreStavyNaEshop), _zoznamTSpreStavyNaEshop, value)
        End Set
    End Property

    Private _individZlavaPolMaxHodnota As System.Decimal
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", NameOf(IndividZlavaPolMaxHodnota), "Maximálna hodnota individ. zľavy položky")>
    Public Property IndividZlavaPolMaxHodnota As System.Decimal
        Get
            Return _individZlavaPolMaxHodnota
        End Get
        Set(ByVal value As System.Decimal)
            SetPropertyValue(Of System.Decimal)(NameOf(IndividZlavaPolMaxHodnota), _individZlavaPolMaxHodnota, value)
        End Set
    End Property

    Private _akaCena As eAkaCenaTyp
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", NameOf(AkaCena), "Aká cena")>
    Public Property AkaCena() As eAkaCenaTyp
        Get
            Return _akaCena
        End Get
        Set(ByVal value As eAkaCenaTyp)
            SetPropertyValue(Of eAkaCenaTyp)(NameOf(AkaCena), _akaCena, value)
        End Set
    End Property

    ''' <summary>
    ''' PredajneCenyOd and PredajneCenyDo are two separate Decimal values that start at 0. This
    ''' class applies no ordering or range between them.
    ''' </summary>
    Private _predajneCenyOd As System.Decimal
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", NameOf(PredajneCenyOd), "Predajné ceny od")>
    Public Property PredajneCenyOd As System.Decimal
        Get
            Return _predajneCenyOd
        End Get
        Set(ByVal value As System.Decimal)
            SetPropertyValue(Of System.Decimal)(NameOf(PredajneCenyOd), _predajneCenyOd, value)
        End Set
    End Property

    Private _predajneCenyDo As System.Decimal
    <DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", NameOf(PredajneCenyDo), "Predajné ceny do")>
    Public Property PredajneCenyDo As System.Decimal
        Get
            Return _predajneCenyDo
        End Get
        Set(ByVal value As System.Decimal)
            SetPropertyValue(Of System.Decimal)(NameOf(PredajneCenyDo), _predajneCenyDo, value)
        End Set
    End Property

    Private _CalririoAPIKey As System.String
    Public Property CalririoAPIKey As System.String
        Get
            Return _CalririoAPIKey
        End Get
        Set(ByVal value As System.String)
            SetPropertyValue(Of System.String)(NameOf(CalririoAPIKey), _CalririoAPIKey, value)
        End Set
    End Property

    Private _CalririoUseDemoUrl As System.Boolean
    Public Property CalririoUseDemoUrl As System.Boolean
        Get
            Return _CalririoUseDemoUrl
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(CalririoUseDemoUrl), _CalririoUseDemoUrl, value)
        End Set
    End Property

    ''' <summary>
    ''' The account references from UcetVynosovy to Ucet4 are also exposed in FieldsClass, so
    ''' criteria can navigate into them, for example Fields.UcetSkladovy.
    ''' </summary>
    Private _ucetVynosovy As tUcetAnalytika
    Public Property UcetVynosovy As tUcetAnalytika
        Get
            Return _ucetVynosovy
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetVynosovy), _ucetVynosovy, value)
        End Set
    End Property

    Private _ucetNakladovy As tUcetAnalytika
    Public Property UcetNakladovy As tUcetAnalytika
        Get
            Return _ucetNakladovy
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetNakladovy), _ucetNakladovy, value)
        End Set
    End Property

    Private _ucetObstarania As tUcetAnalytika
    Public Property UcetObstarania As tUcetAnalytika
        Get
            Return _ucetObstarania
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetObstarania), _ucetObstarania, value)
        End Set
    End Property

    Private _ucetSkladovy As tUcetAnalytika
    Public Property UcetSkladovy As tUcetAnalytika
        Get
            Return _ucetSkladovy
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetSkladovy), _ucetSkladovy, value)
        End Set
    End Property

    Private _ucetNeskladovy As tUcetAnalytika
    Public Property UcetNeskladovy As tUcetAnalytika
        Get
            Return _ucetNeskladovy
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(UcetNeskladovy), _ucetNeskladovy, value)
        End Set
    End Property

    Private _ucet1 As tUcetAnalytika
    Public Property Ucet1 As tUcetAnalytika
        Get
            Return _ucet1
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(Ucet1), _ucet1, value)
        End Set
    End Property

    Private _ucet2 As tUcetAnalytika
    Public Property Ucet2 As tUcetAnalytika
        Get
            Return _ucet2
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(Ucet2), _ucet2, value)
        End Set
    End Property

    Private _ucet3 As tUcetAnalytika
    Public Property Ucet3 As tUcetAnalytika
        Get
            Return _ucet3
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(Ucet3), _ucet3, value)
        End Set
    End Property

    Private _ucet4 As tUcetAnalytika
    Public Property Ucet4 As tUcetAnalytika
        Get
            Return _ucet4
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(Ucet4), _ucet4, value)
        End Set
    End Property

    ''' <summary>
    ''' PohybCleneniePrijem and PohybClenenieVydaj are two independent references of the same type.
    ''' The class does not require them to differ or to be set together.
    ''' </summary>
    Private _pohybCleneniePrijem As tPohybCleneniePenaznyDennik
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(PohybCleneniePrijem), "Pohyb PD - príjmy")>
    Public Property PohybCleneniePrijem As tPohybCleneniePenaznyDennik
        Get
            Return _pohybCleneniePrijem
        End Get
        Set(ByVal value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(Of tPohybCleneniePenaznyDennik)(NameOf(PohybCleneniePrijem), _pohybCleneniePrijem, value)
        End Set
    End Property

    Private _pohybClenenieVydaj As tPohybCleneniePenaznyDennik
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(PohybClenenieVydaj), "Pohyb PD - výdavky")>
    Public Property PohybClenenieVydaj As tPohybCleneniePenaznyDennik
        Get
            Return _pohybClenenieVydaj
        End Get
        Set(ByVal value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(Of tPohybCleneniePenaznyDennik)(NameOf(PohybClenenieVydaj), _pohybClenenieVydaj, value)
        End Set
    End Property

    Private _hS As tHS
    Public Property HS As tHS
        Get
            Return _hS
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(Of tHS)(NameOf(HS), _hS, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the only property in the class marked HromadnaZmenaPovolena.
    ''' </summary>
    Private _skladCentraly As System.Boolean
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", NameOf(SkladCentraly), "Sklad centrály")>
    <HromadnaZmenaPovolena("")>
    Public Property SkladCentraly As System.Boolean
        Get
            Return _skladCentraly
        End Get
        Set(ByVal value As System.Boolean)
            SetPropertyValue(Of System.Boolean)(NameOf(SkladCentraly), _skladCentraly, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO calls this while saving the object. When AplikacnaLogikaVypnuta is set, it only passes
    ''' through to the base, so no Oid is assigned here and no card is checked or created.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If
        Dim lKatalog As tKatalog = Nothing
        ' For a Guid, Oid = Nothing compares against Guid.Empty. The key is assigned before
        ' ZavedBodkovuKartu runs because that method builds its card criteria from lTSklad.Oid,
        ' and a card it creates points at this object.
        If Oid = Nothing Then Oid = Guid.NewGuid
        ' lKatalog is passed as Nothing, so ZavedBodkovuKartu resolves the "." catalog itself. The
        ' catalog it returns through the ByRef parameter is not used here. The cast assumes the
        ' session is a UnitOfWorkEcoSun, which the constructor requires.
        ZavedBodkovuKartu(CType(Session, UnitOfWorkEcoSun), lKatalog, Me)

        ' Base saving runs only after the card check, so any card created in the same session
        ' already exists when the base logic continues.
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Dispatches on lKatalogNet.Charakter: Skladová goes to ZavedSkladovu, Neskladová to
    ''' ZavedNeSkladovu, Komis to ZavedKomis and Obal to ZavedObal. Any other Charakter leaves
    ''' lKarta Nothing, so callers must handle a Nothing result. lKatalogNet must not be Nothing, or
    ''' reading Charakter throws. Although it is ByRef, none of the four functions reassigns it.
    ''' </summary>
    Public Shared Function ZavedKartuNaSklad(ByVal luow As UnitOfWorkEcoSun, ByRef lKatalogNet As tKatalog, lTSklad As tSklad) As tKarta
        Dim lKarta As tKarta = Nothing
        Select Case lKatalogNet.Charakter
            Case eCharakterKarty.Skladová
                lKarta = tSklad.ZavedSkladovu(luow, lKatalogNet, lTSklad)
            Case eCharakterKarty.Neskladová
                lKarta = tSklad.ZavedNeSkladovu(luow, lKatalogNet, lTSklad)
            Case eCharakterKarty.Komis
                lKarta = tSklad.ZavedKomis(luow, lKatalogNet, lTSklad)
            Case eCharakterKarty.Obal
                lKarta = tSklad.ZavedObal(luow, lKatalogNet, lTSklad)
        End Select
        Return lKarta
    End Function
    ''' <summary>
    ''' Find-or-create for a packaging card: an existing tKartaObal for the same tSklad and catalog
    ''' is returned unchanged, so repeated calls for one pair yield one card. The new card's Typ is
    ''' eTypKarty.Obal.
    ''' </summary>
    Public Shared Function ZavedObal(ByVal luow As UnitOfWorkEcoSun, ByRef lKatalogNet As tKatalog, lTSklad As tSklad) As tKarta
        Dim lKartaObal As tKartaObal = Nothing
        ' String.Format produces "Sklad.Oid = ? and Katalog.Oid = ? ", whose two parameters are
        ' filled in order from lTSklad.Oid and lKatalogNet.Oid, so both objects must be
        ' non-Nothing. InTransaction makes the search include cards created in luow but not yet
        ' committed, which keeps two calls made before a commit from creating two cards.
        lKartaObal = CType(luow.FindObject(PersistentCriteriaEvaluationBehavior.InTransaction, GetType(tKartaObal), CriteriaOperator.Parse(String.Format("{0}.Oid = ? and {1}.Oid = ? ", "Sklad", "Katalog"), lTSklad.Oid, lKatalogNet.Oid)), tKartaObal)
        If lKartaObal Is Nothing Then
            ' The card is only created inside luow and nothing is committed here, so it persists
            ' when the caller commits luow. DatumZavedenia takes the local clock time of creation.
            lKartaObal = New tKartaObal(luow)
            lKartaObal.Sklad = lTSklad
            lKartaObal.Typ = eTypKarty.Obal
            lKartaObal.Katalog = lKatalogNet
            lKartaObal.DatumZavedenia = Now
        End If
        Return lKartaObal
    End Function
    ''' <summary>
    ''' The same find-or-create pattern and criteria as ZavedObal, for tKartaKomis. A new card gets
    ''' Typ eTypKarty.Komis, and an existing card is returned without changing its Typ or
    ''' DatumZavedenia.
    ''' </summary>
    Public Shared Function ZavedKomis(ByVal luow As UnitOfWorkEcoSun, ByRef lKatalogNet As tKatalog, lTSklad As tSklad) As tKarta
        Dim lKartaKomisna As tKartaKomis = Nothing
        lKartaKomisna = CType(luow.FindObject(PersistentCriteriaEvaluationBehavior.InTransaction, GetType(tKartaKomis), CriteriaOperator.Parse(String.Format("{0}.Oid = ? and {1}.Oid = ? ", "Sklad", "Katalog"), lTSklad.Oid, lKatalogNet.Oid)), tKartaKomis)
        If lKartaKomisna Is Nothing Then
            lKartaKomisna = New tKartaKomis(luow)
            lKartaKomisna.Sklad = lTSklad
            lKartaKomisna.Typ = eTypKarty.Komis
            lKartaKomisna.Katalog = lKatalogNet
            lKartaKomisna.DatumZavedenia = Now
        End If
        Return lKartaKomisna
    End Function
    ''' <summary>
    ''' The same pattern for tKartaSkladova. Note that a new card gets Typ eTypKarty.Tovar, not a
    ''' member named after Skladová, so code filtering stock cards by Typ must look for Tovar.
    ''' </summary>
    Public Shared Function ZavedSkladovu(ByVal luow As UnitOfWorkEcoSun, ByRef lKatalogNet As tKatalog, lTSklad As tSklad) As tKarta
        Dim lKartaSkladova As tKartaSkladova = Nothing
        lKartaSkladova = CType(luow.FindObject(PersistentCriteriaEvaluationBehavior.InTransaction, GetType(tKartaSkladova), CriteriaOperator.Parse(String.Format("{0}.Oid = ? and {1}.Oid = ? ", "Sklad", "Katalog"), lTSklad.Oid, lKatalogNet.Oid)), tKartaSkladova)
        If lKartaSkladova Is Nothing Then
            lKartaSkladova = New tKartaSkladova(luow)
            lKartaSkladova.Sklad = lTSklad
            lKartaSkladova.Typ = eTypKarty.Tovar
            lKartaSkladova.Katalog = lKatalogNet
            lKartaSkladova.DatumZavedenia = Now
        End If
        Return lKartaSkladova
    End Function

    ''' <summary>
    ''' The same pattern for tKartaNeskladova, with Typ eTypKarty.Neskladová. Unlike the branch in
    ''' ZavedBodkovuKartu that also creates this kind of card, it sets DatumZavedenia.
    ''' </summary>
    Public Shared Function ZavedNeSkladovu(ByVal luow As UnitOfWorkEcoSun, ByRef lKatalogNet As tKatalog, lTSklad As tSklad) As tKarta
        Dim lKartaNeSkladova As tKartaNeskladova = Nothing
        lKartaNeSkladova = CType(luow.FindObject(PersistentCriteriaEvaluationBehavior.InTransaction, GetType(tKartaNeskladova), CriteriaOperator.Parse(String.Format("{0}.Oid = ? and {1}.Oid = ? ", "Sklad", "Katalog"), lTSklad.Oid, lKatalogNet.Oid)), tKartaNeskladova)
        If lKartaNeSkladova Is Nothing Then
            lKartaNeSkladova = New tKartaNeskladova(luow)
            lKartaNeSkladova.Sklad = lTSklad
            lKartaNeSkladova.Typ = eTypKarty.Neskladová
            lKartaNeSkladova.Katalog = lKatalogNet
            lKartaNeSkladova.DatumZavedenia = Now
        End If
        Return lKartaNeSkladova
    End Function

    ''' <summary>
    ''' Makes sure lTSklad has a non-stock card for one catalog item. When lKatalogNet is Nothing,
    ''' that item is resolved from the catalog code ".", and the resolved tKatalog is returned to
    ''' the caller through the ByRef parameter. If no catalog can be resolved, no card is read or
    ''' written.
    ''' </summary>
    Public Shared Sub ZavedBodkovuKartu(ByVal luow As UnitOfWorkEcoSun, ByRef lKatalogNet As tKatalog, lTSklad As tSklad)
        Dim lKartaNeSkladova As tKartaNeskladova = Nothing
        If lKatalogNet Is Nothing Then
            Dim lOidKata As System.Guid = Nothing
            ' This lookup and the card lookups below call FindObject without
            ' PersistentCriteriaEvaluationBehavior.InTransaction, unlike the Zaved* functions,
            ' which pass it explicitly.
            lKatalogNet = CType(luow.FindObject(GetType(tKatalog), CriteriaOperator.Parse(String.Format("{0} = ? ", NameOf(tKatalog.Cislo)), ".")), tKatalog)
            ' Only the Oid of a match is kept, and lKatalogNet is reset to Nothing. The catalog is
            ' then loaded again below from whatever Oid lOidKata holds after GetOidOrginal is
            ' called with the KATA group and the same "." code.
            If lKatalogNet IsNot Nothing Then
                lOidKata = lKatalogNet.Oid
                lKatalogNet = Nothing
            End If
            Dim orOID As New OriginalOID
            Dim lOk As Boolean = orOID.GetOidOrginal(luow, OriginalOID.HladaneSkupiny.KATA, ".", lOidKata, True)
            ' When lOidKata is still Guid.Empty, lKatalogNet stays Nothing and the whole card step
            ' below is skipped.
            If Not Guid.Empty.Equals(lOidKata) Then
                lKatalogNet = CType(luow.FindObject(GetType(tKatalog), CriteriaOperator.Parse(String.Format("{0} = ? ", NameOf(tKatalog.Oid)), lOidKata)), tKatalog)
            End If
        End If
        If lKatalogNet IsNot Nothing Then
            Dim lKartaSkladova As tKartaSkladova = Nothing
            ' Both card kinds are looked up for the same Sklad.Oid and Katalog.Oid pair, because
            ' the next branch depends on which of them already exists.
            lKartaNeSkladova = CType(luow.FindObject(GetType(tKartaNeskladova), CriteriaOperator.Parse(String.Format("{0}.Oid = ? and {1}.Oid = ? ", "Sklad", "Katalog"), lTSklad.Oid, lKatalogNet.Oid)), tKartaNeskladova)
            lKartaSkladova = CType(luow.FindObject(GetType(tKartaSkladova), CriteriaOperator.Parse(String.Format("{0}.Oid = ? and {1}.Oid = ? ", "Sklad", "Katalog"), lTSklad.Oid, lKatalogNet.Oid)), tKartaSkladova)
            ' If a stock card exists but no non-stock card does, the existing card is converted
            ' instead of adding a second card for the pair. Setting Katalog.Charakter to
            ' Neskladová changes the catalog item itself, so ZavedKartuNaSklad routes that item to
            ' ZavedNeSkladovu from then on.
            If lKartaNeSkladova Is Nothing AndAlso lKartaSkladova IsNot Nothing Then
                ' luowN2 is a separate unit of work built from luow.AplikaciaDataEcoSun and
                ' disposed by Using. Its CommitChanges is independent of luow, whose own commit
                ' still belongs to the caller.
                Using luowN2 As New UnitOfWorkEcoSun(luow.AplikaciaDataEcoSun)
                    ' First throws InvalidOperationException when no tKartaSkladova with that Oid
                    ' can be read through luowN2.
                    Dim lzoznam = (From k As tKartaSkladova In New XPQuery(Of tKartaSkladova)(luowN2) Where k.Oid = lKartaSkladova.Oid).First
                    lKartaSkladova.AplikacnaLogikaVypnuta = True
                    lKartaSkladova.Typ = eTypKarty.Neskladová
                    lKartaSkladova.Katalog.Charakter = eCharakterKarty.Neskladová
                    Dim lObjectTypeName As String = GetType(tKartaNeskladova).FullName
                    ' ObjectType is XPO's class discriminator. Pointing it at the XPObjectType row
                    ' whose TypeName is the full name of tKartaNeskladova makes the stored row
                    ' load as that class afterwards. If no such row is found, luowN2 is not
                    ' committed.
                    Dim lXpObjectType As XPObjectType = New XPQuery(Of XPObjectType)(luowN2).Where(Function(x) x.TypeName = lObjectTypeName).FirstOrDefault()
                    If lXpObjectType IsNot Nothing Then
                        lKartaSkladova.SetMemberValue("ObjectType", lXpObjectType.Oid)
                        luowN2.CommitChanges()
                    End If
                End Using
            Else
                ' Reached either when a tKartaNeskladova already exists, in which case nothing
                ' changes, or when neither card exists. In the second case a new non-stock card is
                ' created in luow, without DatumZavedenia, and it persists when luow commits.
                If lKartaNeSkladova Is Nothing Then
                    lKartaNeSkladova = New tKartaNeskladova(luow)
                    lKartaNeSkladova.Sklad = lTSklad
                    lKartaNeSkladova.Typ = eTypKarty.Neskladová
                    lKartaNeSkladova.Katalog = lKatalogNet
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' VB's &amp; operator treats Nothing as an empty string, so Cislo "A1" with Nazov Nothing
    ''' gives "A1 ". This matches CisloNazov for null parts but is computed in code rather than
    ''' through an alias.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As System.String
        Get
            Return Cislo & " " & Nazov
        End Get
    End Property

#Region " Vyčísľovateľný výraz reťazca "

    ''' <summary>
    ''' Builds typed criteria operands for tSklad properties. Each member prefixes the path given to
    ''' the constructor through GetNestedName. For example, New FieldsClass("Sklad").Cislo yields
    ''' the operand Sklad.Cislo, while the parameterless instance yields plain Cislo.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Cislo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSklad.Cislo)))
            End Get
        End Property
        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSklad.Nazov)))
            End Get
        End Property
        Public ReadOnly Property Neviazany As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSklad.Neviazany)))
            End Get
        End Property

        ''' <summary>
        ''' The account references return the base XPObjectBase.FieldsClass, so paths through them
        ''' reach only the members that base exposes. HS returns tHS.FieldsClass, which allows typed
        ''' paths deeper into tHS.
        ''' </summary>
        Public ReadOnly Property UcetVynosovy As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tSklad.UcetVynosovy)))
            End Get
        End Property
        Public ReadOnly Property UcetNakladovy As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tSklad.UcetNakladovy)))
            End Get
        End Property
        Public ReadOnly Property UcetObstarania As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tSklad.UcetObstarania)))
            End Get
        End Property
        Public ReadOnly Property UcetSkladovy As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tSklad.UcetSkladovy)))
            End Get
        End Property
        Public ReadOnly Property UcetNeskladovy As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tSklad.UcetNeskladovy)))
            End Get
        End Property

        Public ReadOnly Property Ucet1 As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tSklad.Ucet1)))
            End Get
        End Property
        Public ReadOnly Property Ucet2 As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tSklad.Ucet2)))
            End Get
        End Property
        Public ReadOnly Property Ucet3 As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tSklad.Ucet3)))
            End Get
        End Property
        Public ReadOnly Property Ucet4 As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(tSklad.Ucet4)))
            End Get
        End Property

        Public ReadOnly Property HS As tHS.FieldsClass
            Get
                Return New tHS.FieldsClass(GetNestedName(NameOf(tSklad.HS)))
            End Get
        End Property

        ''' <summary>
        ''' LogString is a read-only property without PersistentAlias, which XPO does not map to a
        ''' column. An operand for it has no stored column or alias behind it.
        ''' </summary>
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tSklad.LogString)))
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Shadows the base Fields so that tSklad.Fields returns this class's FieldsClass. The instance
    ''' carries no per-record state, so it is created on first access and reused afterwards.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If _Fields Is Nothing Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

#End Region

    ''' <summary>
    ''' Stored as its integer value, so the numbers 0, 1 and 2 must stay fixed for rows already
    ''' saved. The Description attributes supply the display text, and 0 (Vypnute) is the value a
    ''' new record starts with.
    ''' </summary>
    Public Enum eViacnasobneSkladovePozicieAlgoritmusVydaj
        <System.ComponentModel.Description("Vypnuté")> Vypnute = 0
        <System.ComponentModel.Description("Od najmenších zásob")> OdNajmensichZasob = 1
        <System.ComponentModel.Description("Od najväčších zásob")> OdNajvacsichZasob = 2
    End Enum

End Class

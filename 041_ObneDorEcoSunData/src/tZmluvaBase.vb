' Defines the persisted XPO record for an EcoSun contract: its number, type, dates, billing terms,
' supplier and customer parties, contact and note texts, and child collections of items, subjects,
' proposal items, attachments and amendments. Amendments are other records of this same class that
' point back through DodatokKuZmluve, and read-only aliases summarise them for grids and queries.
' Every setter goes through SetPropertyValue, whose change notification reaches OnChanged; there,
' picking a Typ fills Cislo from the type's mask and Datum, and picking a customer can overwrite
' Nazov. Child rows keep a 1-based iPoradieRiadku order: the collection-change handler appends new
' rows after the current maximum, and OnSaving closes holes before the base save.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

''' <summary>
''' Behaviour also depends on the runtime subclass: LogString checks for tZmluvaNavrh, OnChanged for
''' tZmluvaDodavatel, and the Organizacia alias compares the full type name, so any other subclass
''' takes the general branches.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun),
 TypTabulky(TypTabulkyAttribute.Ciselnik.NespolocnyCiselnik),
 VXOznac(VXOznacAttribute.TypOznacovaniaVX.Normal)>
Public Class tZmluvaBase
    Inherits XpoEcoSun

    ''' <summary>
    ''' Holds the key of another tZmluvaBase record as a plain Guid, not a reference, so XPO keeps
    ''' no association for it; OnDeleting resolves it by key to clear the link.
    ''' </summary>
    Private _navrhZmluva As Guid
    Private _cislo As String
    Private _Nazov As String
    ''' <summary>
    ''' Typ and Datum are read together in OnChanged to compute Cislo.
    ''' </summary>
    Private _typ As tZmluvaTyp
    Private _datum As Date
    Private _platnaOd As Date
    Private _OznacVx As String
    Private _oznacX As String
    Private _platnaDo As Date
    Private _ukoncena As Boolean
    Private _datumUkoncenia As Date
    Private _dobaSplatnostiFa As Integer
    Private _dobaPlatnostiZmluvy As String
    Private _fakturacneObdobie As eFakturacneObdobie
    Private _casOdozvy As String
    Private _casOpravy As String
    Private _dodavatel As tOrganizacia
    Private _dodavatelBU As tBankovyUcet
    Private _dodavatelZastupenyOsoba As tOsoba
    Private _odberatel As tOrganizacia
    Private _odberatelZastupenyOsoba As tOsoba
    Private _odberatelDalsieZastupeneOsoby As String
    Private _odberatelZodpovednaOsoba As tOsoba
    Private _AdresaDorucenia As tAdresa
    Private _zodpovedny As tUzivatel
    Private _kontakty As String
    Private _PodpisanyDodatok As Boolean
    ''' <summary>
    ''' Parent contract when this record is an amendment, Nothing otherwise; it is the reference end
    ''' of the "Zmluva-Dodatky" association, so setting it adds this record to the parent's Dodatky.
    ''' </summary>
    Private _DodatokKuZmluve As tZmluvaBase
    Private _dodatokText As String
    Private _zaverecnyText As String

    <NekopirovatAttribute,
DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Číslo")>
    Public Property Cislo As String
        Set(ByVal value As String)
            ' Cislo is written both by the user and by OnChanged when Typ changes, so a number
            ' typed in is replaced by the next change of Typ.
            SetPropertyValue(Of String)("Cislo", Me._cislo, value)
        End Set
        Get
            Return Me._cislo
        End Get
    End Property

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Názov")>
    Public Property Nazov As String
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", Me._Nazov, value)
        End Set
        Get
            Return Me._Nazov
        End Get
    End Property

    Public Property Typ As tZmluvaTyp
        Set(ByVal value As tZmluvaTyp)
            SetPropertyValue(Of tZmluvaTyp)("Typ", Me._typ, value)
        End Set
        Get
            Return Me._typ
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", "Pro_tZmluvaBase_Datum_DatumPodpisu_Caption", "Dátum podpisu")>
    Public Property Datum As Date
        Set(ByVal value As Date)
            ' Datum is read by OnChanged only when Typ changes; a later change of Datum alone
            ' leaves Cislo as it was, so Datum should be set before Typ for the number to fall in
            ' the date's range.
            SetPropertyValue(Of Date)("Datum", Me._datum, value)
        End Set
        Get
            Return Me._datum
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Platná od")>
    Public Property PlatnaOd As Date
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("PlatnaOd", Me._platnaOd, value)
        End Set
        Get
            Return Me._platnaOd
        End Get
    End Property

    <Size(100),
        ShowInGrid(),
        DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", , "Označ V"),
        GroupField("Príznaky"), Indexed>
    Public Property OznacVx As String
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OznacVx", Me._OznacVx, value)
        End Set
        Get
            Return Me._OznacVx
        End Get
    End Property

    <Size(1),
        ShowInGrid(),
        DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", , "Označ X"),
        GroupField("Príznaky"), Indexed>
    Public Property OznacX As String
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OznacX", Me._oznacX, value)
        End Set
        Get
            Return Me._oznacX
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Platná do")>
    Public Property PlatnaDo As Date
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("PlatnaDo", Me._platnaDo, value)
        End Set
        Get
            Return Me._platnaDo
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Ukončená")>
    Public Property Ukoncena As Boolean
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Ukoncena", Me._ukoncena, value)
        End Set
        Get
            Return Me._ukoncena
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Dátum ukončenia")>
    Public Property DatumUkoncenia As Date
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DatumUkoncenia", Me._datumUkoncenia, value)
        End Set
        Get
            Return Me._datumUkoncenia
        End Get
    End Property

    <ShowInGrid(InGrid.Always),
   DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", "Pro_tZmluvaBase_DobaSplatnosti_SplatnostFA_Caption", "Splatnosť FA")>
    Public Property DobaSplatnostiFa As Integer
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("DobaSplatnostiFa", Me._dobaSplatnostiFa, value)
        End Set
        Get
            Return Me._dobaSplatnostiFa
        End Get
    End Property

    <Size(100),
     DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Doba platnosti zmluvy")>
    Public Property DobaPlatnostiZmluvy As String
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DobaPlatnostiZmluvy", Me._dobaPlatnostiZmluvy, value)
        End Set
        Get
            Return Me._dobaPlatnostiZmluvy
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Fakturačné obdobie")>
    Public Property FakturacneObdobie As eFakturacneObdobie
        Set(ByVal value As eFakturacneObdobie)
            SetPropertyValue(Of eFakturacneObdobie)("FakturacneObdobie", Me._fakturacneObdobie, value)
        End Set
        Get
            Return Me._fakturacneObdobie
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Fakturačné obdobie text")>
    Public ReadOnly Property FakturacneObdobieDescription As String
        Get
            ' TwoLetterISOLanguageName is "en" for any English UI culture, such as en-US or en-GB,
            ' which picks the DescriptionEN attribute of the enum value; every other culture gets
            ' the default description. The value is built on each read from the current thread's
            ' culture.
            If Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en" Then
                Return EnumHelper.GetCustomAttribute(Me.FakturacneObdobie, False, GetType(DescriptionEN))
            Else
                Return EnumHelper.GetDescription(Me.FakturacneObdobie)
            End If
        End Get
    End Property

    <Size(100),
     DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Čas odozvy")>
    Public Property CasOdozvy As String
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CasOdozvy", Me._casOdozvy, value)
        End Set
        Get
            Return Me._casOdozvy
        End Get
    End Property

    <Size(100),
     DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Čas opravy")>
    Public Property CasOpravy As String
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CasOpravy", Me._casOpravy, value)
        End Set
        Get
            Return Me._casOpravy
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Dodávateľ")>
    Public Property Dodavatel As tOrganizacia
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Dodavatel", Me._dodavatel, value)
        End Set
        Get
            Return Me._dodavatel
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "BU dodávateľa")>
    Public Property DodavatelBU As tBankovyUcet
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue(Of tBankovyUcet)("DodavatelBU", Me._dodavatelBU, value)
        End Set
        Get
            Return Me._dodavatelBU
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Dodávateľ zastúpený")>
    Public Property DodavatelZastupenyOsoba As tOsoba
        Set(ByVal value As tOsoba)
            SetPropertyValue(Of tOsoba)("DodavatelZastupenyOsoba", Me._dodavatelZastupenyOsoba, value)
        End Set
        Get
            Return Me._dodavatelZastupenyOsoba
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Odberateľ")>
    Public Property Odberatel As tOrganizacia
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Odberatel", Me._odberatel, value)
        End Set
        Get
            Return Me._odberatel
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Odberateľ zastúpený")>
    Public Property OdberatelZastupenyOsoba As tOsoba
        Set(ByVal value As tOsoba)
            SetPropertyValue(Of tOsoba)("OdberatelZastupenyOsoba", Me._odberatelZastupenyOsoba, value)
        End Set
        Get
            Return Me._odberatelZastupenyOsoba
        End Get
    End Property

    ''' <summary>
    ''' Holds keys of tOsoba records in one text column; OdberatelDalsiZastupeniText turns them into
    ''' names.
    ''' </summary>
    <Size(SizeAttribute.Unlimited),
     DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Odberateľ ďalší zastúpení")>
    Public Property OdberatelDalsieZastupeneOsoby As String
        Set(ByVal value As String)
            SetPropertyValue(Of String)("OdberatelDalsieZastupeneOsoby", Me._odberatelDalsieZastupeneOsoby, value)
        End Set
        Get
            Return Me._odberatelDalsieZastupeneOsoby
        End Get
    End Property

    Public ReadOnly Property OdberatelDalsiZastupeniText As String
        Get
            ' The helper is told the source property by its string name, so renaming
            ' OdberatelDalsieZastupeneOsoby must also change this argument.
            Return DataSpolFun.VytvorTextyzOid(Me, "OdberatelDalsieZastupeneOsoby", GetType(tOsoba), "CeleMeno")
        End Get

    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Odberateľ zodpovedný")>
    Public Property OdberatelZodpovednaOsoba As tOsoba
        Set(ByVal value As tOsoba)
            SetPropertyValue(Of tOsoba)("OdberatelZodpovednaOsoba", Me._odberatelZodpovednaOsoba, value)
        End Set
        Get
            Return Me._odberatelZodpovednaOsoba
        End Get
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "AdresaDorucenia", "Adresa doručenia")>
    Public Property AdresaDorucenia As tAdresa
        Set(ByVal value As tAdresa)
            SetPropertyValue(Of tAdresa)("AdresaDorucenia", Me._AdresaDorucenia, value)
        End Set
        Get
            Return Me._AdresaDorucenia
        End Get
    End Property

    ''' <summary>
    ''' The alias picks Dodavatel when the runtime type name is exactly
    ''' 'ObneDor.EcoSun.Data.tZmluvaDodavatel' and Odberatel for every other type; because it is an
    ''' expression, grids and criteria can filter and sort on Organizacia, and renaming that class
    ''' or namespace silently changes the result.
    ''' </summary>
    <ShowInGrid, DXDisplayName(GetType(tPriloha), "EcoSunDataRes", "Organizacia", "Organizácia"), PersistentAlias("Iif(ObjectType.TypeName='ObneDor.EcoSun.Data.tZmluvaDodavatel',Dodavatel,Odberatel)")>
    Public ReadOnly Property Organizacia As tOrganizacia
        Get
            ' EvaluateAlias evaluates the PersistentAlias expression in memory for this object, so
            ' the getter and the query-side value come from the same expression.
            Return CType(EvaluateAlias("Organizacia"), tOrganizacia)
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Zodpovedný")>
    Public Property Zodpovedny As tUzivatel
        Set(ByVal value As tUzivatel)
            SetPropertyValue(Of tUzivatel)("Zodpovedny", Me._zodpovedny, value)
        End Set
        Get
            Return Me._zodpovedny
        End Get
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator is registered through ValidatorGlobal and the returned instance is handed
        ' to the base class, so each new contract object is constructed with tZmluvaBaseValidator
        ' attached.
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tZmluvaBaseValidator())
        MyBase.InitValidator(validator)
    End Sub

    <Size(SizeAttribute.Unlimited), RtfObsah()>
    Public Property Kontakty As String
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Kontakty", Me._kontakty, value)
            ' The companion property is passed by name, so each assignment of the RTF value also
            ' goes through the base SetRtfText for KontaktyText; renaming KontaktyText needs this
            ' string updated.
            MyBase.SetRtfText("KontaktyText", value)
        End Set
        Get
            Return Me._kontakty
        End Get
    End Property

    ''' <summary>
    ''' XPDelayedProperty makes XPO load this column only when KontaktyText is first read, not with
    ''' the rest of the object; the Delayed attribute names this field by string, so the two names
    ''' must match.
    ''' </summary>
    Private KontaktyDataText As New XPDelayedProperty

    <Delayed("KontaktyDataText"), Size(SizeAttribute.Unlimited),
        DXDisplayName(GetType(tZmluva), "EcoSunDataRes", , "Kontakty text")>
    Public Property KontaktyText As String
        Set(ByVal value As String)
            KontaktyDataText.Value = value
        End Set
        Get
            Return CType(KontaktyDataText.Value, String)
        End Get

    End Property

    Private PoznamkaData As New XPDelayedProperty

    <Delayed("PoznamkaData"), Size(SizeAttribute.Unlimited), RtfObsah(),
        DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Poznámka")>
    Public Property Poznamka As String
        Set(ByVal value As String)
            PoznamkaData.Value = value
            ' Poznamka and its plain-text companion are both delayed, so large note texts stay
            ' unloaded until either is read.
            MyBase.SetRtfText("PoznamkaText", value)
        End Set
        Get
            Return CType(PoznamkaData.Value, String)
        End Get
    End Property

    Private PoznamkaDataText As New XPDelayedProperty

    <Delayed("PoznamkaDataText"), Size(SizeAttribute.Unlimited),
        DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Poznámka text")>
    Public Property PoznamkaText As String
        Set(ByVal value As String)
            PoznamkaDataText.Value = value
        End Set
        Get
            Return CType(PoznamkaDataText.Value, String)
        End Get

    End Property

    <NekopirovatAttribute,
     DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Návrh - Zmluva")>
    Public Property NavrhZmluva As Guid
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("NavrhZmluva", Me._navrhZmluva, value)
        End Set
        Get
            Return Me._navrhZmluva
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the child rows part of this object in XPO, so they are saved and deleted
    ''' along with the contract; the association name must match the one on tZmluvaPredmet's
    ''' reference.
    ''' </summary>
    <Aggregated, Association("Zmluva-Predmety", GetType(tZmluvaPredmet)), DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", , "Predmety")>
    Public ReadOnly Property Predmety As XPCollectionSun
        Get
            Return CType(GetCollection("Predmety"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Items of a signed contract; PolozkyNavrhu uses the same item class through a separate
    ''' association, and the row-number logic keeps the two lists apart.
    ''' </summary>
    <Aggregated, Association("Zmluva-Polozky", GetType(tZmluvaPolozka)), DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", , "Položky")>
    Public ReadOnly Property Polozky As XPCollectionSun
        Get
            Return CType(GetCollection("Polozky"), XPCollectionSun)
        End Get
    End Property

    <Aggregated, Association("Zmluva-Prilohy", GetType(tPriloha)),
 NekopirovatAttribute,
 DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", "Pro_tZmluvaBase_Prilohy_Prilohy_Caption", "Prílohy")>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Self-association: amendments are tZmluvaBase records whose DodatokKuZmluve points here, and
    ''' being aggregated they are deleted with the parent contract.
    ''' </summary>
    <Aggregated, Association("Zmluva-Dodatky", GetType(tZmluvaBase)), DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Dodatky"),
    NekopirovatAttribute>
    Public ReadOnly Property Dodatky As XPCollectionSun
        Get
            Return CType(GetCollection("Dodatky"), XPCollectionSun)
        End Get
    End Property

    <PersistentAlias("iif(isnull(DodatokKuZmluve),False,True)"),
      DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Je dodatok")>
    Public ReadOnly Property JeDodatok As Boolean
        Get
            ' The alias yields True exactly when DodatokKuZmluve is set, so a main contract reads
            ' False.
            Return DirectCast(EvaluateAlias("JeDodatok"), Boolean)
        End Get
    End Property

    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", , "Má dodatky"),
                   PersistentAlias("[Dodatky].Count >0")>
    Public ReadOnly Property MaDodatky As Boolean
        Get
            ' Counts amendments through the association, so the value works both in memory and
            ' inside query criteria.
            Return CType(EvaluateAlias("MaDodatky"), Boolean)
        End Get
    End Property

    <DXDisplayName(GetType(tZmluva), "EcoSunDataRes", , "Má podpísané všetky dodatky"),
           PersistentAlias("[Dodatky][PodpisanyDodatok=False].Count=0 and MaDodatky=True")>
    Public ReadOnly Property MaPodpisaneDodatky As Boolean
        Get
            ' Needs at least one amendment and none unsigned: with three amendments of which one
            ' has PodpisanyDodatok False the filtered count is 1 and the result is False; with no
            ' amendments MaDodatky is False, so this is False too.
            Return CType(EvaluateAlias("MaPodpisaneDodatky"), Boolean)
        End Get
    End Property

    <NekopirovatAttribute,
     DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Podpísaný dodatok")>
    Public Property PodpisanyDodatok As Boolean
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("PodpisanyDodatok", Me._PodpisanyDodatok, value)
        End Set
        Get
            Return Me._PodpisanyDodatok
        End Get
    End Property

    <Association("Zmluva-Dodatky"),
    DXDisplayName(GetType(tPriloha), "EcoSunDataRes", , "Dodatok ku zmluve"),
    NekopirovatAttribute>
    Public Property DodatokKuZmluve As tZmluvaBase
        Set(ByVal value As tZmluvaBase)
            SetPropertyValue(Of tZmluvaBase)("DodatokKuZmluve", Me._DodatokKuZmluve, value)
        End Set
        Get
            Return Me._DodatokKuZmluve
        End Get
    End Property

    Private TextDodatokDataText As New XPDelayedProperty

    <Delayed("TextDodatokDataText"), Size(SizeAttribute.Unlimited),
        DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Text dodatok text")>
    Public Property TextDodatokText As String
        Set(ByVal value As String)
            TextDodatokDataText.Value = value
        End Set
        Get
            Return CType(TextDodatokDataText.Value, String)
        End Get
    End Property

    Private TextZaverecnyDataText As New XPDelayedProperty

    <Delayed("TextZaverecnyDataText"), Size(SizeAttribute.Unlimited),
        DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", , "Text záverečný text")>
    Public Property TextZaverecnyText As String
        Set(ByVal value As String)
            TextZaverecnyDataText.Value = value
        End Set
        Get
            Return CType(TextZaverecnyDataText.Value, String)
        End Get

    End Property

    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Text dodatku"),
        RtfObsah()>
    Public Property DodatokText As String
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DodatokText", Me._dodatokText, value)
            MyBase.SetRtfText("TextDodatokText", value)
        End Set
        Get
            Return Me._dodatokText
        End Get
    End Property

    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Záverečný text"),
        RtfObsah()>
    Public Property ZaverecnyText As String
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ZaverecnyText", Me._zaverecnyText, value)
            MyBase.SetRtfText("TextZaverecnyText", value)
        End Set
        Get
            Return Me._zaverecnyText
        End Get
    End Property

    <DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' A proposal formats Cislo and the customer suffix through a resource string; other
            ' records concatenate directly, so Cislo "Z-15" with customer "Alfa" gives "Z-15,
            ' Alfa", and with no customer just "Z-15".
            If TypeOf Me Is tZmluvaNavrh Then
                Return String.Format(My.Resources.Pro_tZmluvaBase_Navrh01, Cislo, If(Odberatel Is Nothing, "", ", " & Odberatel.Nazov))
            Else
                Return Cislo & If(Odberatel Is Nothing, "", ", " & Odberatel.Nazov)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Proposal items link through their ZmluvaNavrh reference, not Zmluva; the collection-change
    ''' handler uses this to decide which list to scan.
    ''' </summary>
    <Aggregated, Association("Zmluva-PolozkyNavrhu", GetType(tZmluvaPolozka)), DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", , "Položky návrhu")>
    Public ReadOnly Property PolozkyNavrhu As XPCollectionSun
        Get
            Return CType(GetCollection("PolozkyNavrhu"), XPCollectionSun)
        End Get
    End Property

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        If Me.AplikacnaLogikaVypnuta Then Exit Sub
    End Sub

    Protected Overrides Sub OnSaving()
        ' Renumbering runs before the base save so the corrected iPoradieRiadku values of child
        ' rows are written in the same save.
        Me.PrecislovatPoradieRiadkuAkJeVCiselnomRadeDiera()
        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnDeleting()
        ' Looks up, in this object's own session, the record whose key is stored in NavrhZmluva;
        ' if one is found its NavrhZmluva is reset to Guid.Empty (Nothing for a Guid), so it no
        ' longer points back after this record is gone.
        Dim navrh As tZmluvaBase = DirectCast(MyBase.Uow, Session).GetObjectByKey(Of tZmluvaBase)(Me.NavrhZmluva)

        If navrh IsNot Nothing Then
            navrh.NavrhZmluva = Nothing
        End If

        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' For each of the three child lists, finds which numbers 1..N are unused, where N is the row
    ''' count, and renumbers the whole list 1..N in current order when the smallest unused number is
    ''' below N. Example: rows numbered 2, 3, 5 give N = 3, unused {1}, 1 &lt; 3, so they become 1,
    ''' 2, 3. An empty list has no unused numbers and is left alone.
    ''' </summary>
    Private Sub PrecislovatPoradieRiadkuAkJeVCiselnomRadeDiera()
        ' Položky
        Dim cistObsaz1 = From p In DirectCast(Polozky, IEnumerable) Select Convert.ToInt32(DirectCast(p, tZmluvaPolozka).iPoradieRiadku)
        ' The LINQ queries are lazy, so Count, Except and Min below re-read the current
        ' iPoradieRiadku values each time they are evaluated.
        Dim cistVolna = Enumerable.Range(1, cistObsaz1.Count).Except(cistObsaz1)

        ' Předměty
        Dim cistObsaz1P = From p In DirectCast(Predmety, IEnumerable) Select Convert.ToInt32(DirectCast(p, tZmluvaPredmet).iPoradieRiadku)
        Dim cistVolnaP = Enumerable.Range(1, cistObsaz1P.Count).Except(cistObsaz1P)

        ' Položky návrhu
        Dim cistObsaz3 = From p In DirectCast(PolozkyNavrhu, IEnumerable) Select Convert.ToInt32(DirectCast(p, tZmluvaPolozka).iPoradieRiadku)
        Dim cistVolna1 = Enumerable.Range(1, cistObsaz3.Count).Except(cistObsaz3)

        ' Pokud existuje v rozmezí dané sady číslo
        If cistVolna.Count <> 0 Then
            ' Compares the lowest unused number with the row count; only when it is smaller is the
            ' list renumbered.
            If cistVolna.Min < cistObsaz1.Count Then
                Dim poradie As Integer = 1
                ' Renumbering sorts by the existing numbers, so relative order is kept while the
                ' values are made consecutive from 1.
                For Each polVm As tZmluvaPolozka In (From p In DirectCast(Polozky, IEnumerable) Order By DirectCast(p, tZmluvaPolozka).iPoradieRiadku)
                    polVm.iPoradieRiadku = poradie
                    poradie += 1
                Next
            End If
        End If

        ' Pokud existuje v rozmezí dané sady číslo
        If cistVolna1.Count <> 0 Then
            If cistVolna1.Min < cistObsaz3.Count Then
                Dim poradie As Integer = 1
                For Each etap As tZmluvaPolozka In From p In DirectCast(PolozkyNavrhu, IEnumerable) Order By DirectCast(p, tZmluvaPolozka).iPoradieRiadku
                    etap.iPoradieRiadku = poradie
                    poradie += 1
                Next
            End If
        End If

        ' Předměty
        If cistVolnaP.Count <> 0 Then
            If cistVolnaP.Min < cistObsaz1P.Count Then
                Dim poradie As Integer = 1
                For Each predmZm As tZmluvaPredmet In From p In DirectCast(Predmety, IEnumerable) Order By DirectCast(p, tZmluvaPredmet).iPoradieRiadku
                    predmZm.iPoradieRiadku = poradie
                    poradie += 1
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs after a row is added to a linked collection and gives it the next free line number, so
    ''' rows created in the UI or by cloning land at the end of their list.
    ''' </summary>
    Private Sub ZmenaZretazenejKolekcieVP(sender As Object, e As XPCollectionChangedEventArgs) Handles Me.ZmenaZretazenejKolekcie
        If e.CollectionChangedType = XPCollectionChangedType.AfterAdd Then
            ' Nothing for a Decimal is 0, so the first row in an empty list gets number 1.
            Dim iMax As Decimal = Nothing
            If TypeOf e.ChangedObject Is tZmluvaPolozka Then
                If DirectCast(e.ChangedObject, tZmluvaPolozka).Zmluva IsNot Nothing Then
                    ' An item is numbered against the list it belongs to: its contract's Polozky
                    ' when Zmluva is set, otherwise the proposal's PolozkyNavrhu; an item with
                    ' neither keeps the maximum at 0.
                    For Each znsn As tZmluvaPolozka In DirectCast(e.ChangedObject, tZmluvaPolozka).Zmluva.Polozky
                        If znsn.iPoradieRiadku > iMax Then iMax = znsn.iPoradieRiadku
                    Next
                ElseIf DirectCast(e.ChangedObject, tZmluvaPolozka).ZmluvaNavrh IsNot Nothing Then
                    For Each navrhPoloz As tZmluvaPolozka In DirectCast(e.ChangedObject, tZmluvaPolozka).ZmluvaNavrh.PolozkyNavrhu
                        If navrhPoloz.iPoradieRiadku > iMax Then iMax = navrhPoloz.iPoradieRiadku
                    Next
                End If

                ' Only rows with no number yet (0) or marked Klon are renumbered, so a clone never
                ' keeps the number copied from its source; for example, with rows 1, 2 and 5
                ' present the new row gets 6.
                If DirectCast(e.ChangedObject, tZmluvaPolozka).iPoradieRiadku = 0 Or DirectCast(e.ChangedObject, tZmluvaPolozka).Klon Then DirectCast(e.ChangedObject, tZmluvaPolozka).iPoradieRiadku = iMax + 1

            ElseIf TypeOf e.ChangedObject Is tZmluvaPredmet Then
                ' Subjects are always numbered against their contract's Predmety through the
                ' Zmluva reference.
                For Each predmet As tZmluvaPredmet In DirectCast(e.ChangedObject, tZmluvaPredmet).Zmluva.Predmety
                    If predmet.iPoradieRiadku > iMax Then iMax = predmet.iPoradieRiadku
                Next

                If DirectCast(e.ChangedObject, tZmluvaPredmet).iPoradieRiadku = 0 Or DirectCast(e.ChangedObject, tZmluvaPredmet).Klon Then DirectCast(e.ChangedObject, tZmluvaPredmet).iPoradieRiadku = iMax + 1

            End If
        End If
    End Sub

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' With application logic switched off only the base notification runs, so neither the
        ' automatic title nor the automatic number is applied.
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If
        If Not AplikaciaDataEcoSun.SpolocneAppData.SOLLEREN Then
            If TypeOf Me IsNot tZmluvaDodavatel Then
                ' Outside SOLLEREN mode, and for every record except supplier contracts, choosing a
                ' customer replaces Nazov with the customer's name and discards any typed
                ' title. Clearing the customer keeps the current title.
                If propertyName = "Odberatel" Then
                    If Odberatel IsNot Nothing Then Me.Nazov = Me.Odberatel.Nazov
                End If
            End If
        End If
        If propertyName = "Typ" Then
            ' The null-conditional gives Nothing when Typ is not set, and If treats that as False,
            ' so numbering runs only for a type that has a non-empty mask.
            If Typ?.Maska.IsNotEmpty Then
                ' Builds "Cislo>=? and Cislo<=?" with the lowest and highest numbers the type's
                ' mask allows for the current Datum, limiting the search to that type's number
                ' range.
                Dim pom = CriteriaOperator.Parse(String.Format("{0}>=? and {0}<=?", NameOf(tZmluvaBase.Cislo)), Typ.MinCisloPodlaMasky(Datum), Typ.MaxCisloPodlaMasky(Datum))
                ' The helper gets this object, the number and date property names, the session,
                ' the type and the range criteria, and its result is stored as text in Cislo; that
                ' assignment re-enters OnChanged with "Cislo", which touches neither branch above.
                Cislo = DataSpolfunEcoSun.DajDieruAleboMaxCislo(Me, NameOf(tZmluvaBase.Cislo), NameOf(tZmluvaBase.Datum), Me.Uow, Typ, pom).ToString
            End If
        End If
        ' The base notification for the original property is raised only after the dependent Nazov
        ' and Cislo changes have been made.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

End Class

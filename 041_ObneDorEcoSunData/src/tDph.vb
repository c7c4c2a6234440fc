Imports System.ComponentModel
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The attributes register the stored DPH line class for the EcoSun and Enrol applications and give
''' its singular and plural table captions. Members below either describe one line (document
''' references, report links, computed aliases, posting of the KK difference) or belong to the
''' shared routines that create, fill, split and zero these lines inside a document's collection.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<Aplikacia(eAplikaciaTyp.Enrol)>
<NazovTabulky("Položka DPH", "Položky DPH")>
Public Class tDph
    Inherits tDphBase

    ''' <summary>
    ''' Form types are shared fields, so they are held once per class rather than per line;
    ''' NonPersistent keeps them out of the mapped columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Runtime-only flag: it is never stored, so every loaded or newly created line starts with
    ''' False.
    ''' </summary>
    <NonPersistent> Public PravePrenesenaZMinulehoRoka As Boolean = False

    ''' <summary>
    ''' The base constructor has to run first so the session exists. Each new instance then
    ''' registers its own tDphValidator with ValidatorGlobal and binds the validator that call
    ''' returns through InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim lValidator As ValidatorBase
        lValidator = ValidatorGlobal.PridajValidator(New tDphValidator())
        InitValidator(lValidator)
    End Sub

    Private _Vykaz As tDphVykaz

    ''' <summary>
    ''' Link to the DPH report this line belongs to. SetPropertyValue raises OnChanged, and
    ''' OnChanged uses this reference to set PotrebnyPrepocet on the report whenever a field listed
    ''' in ZmenaDoVykazu changes.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Vykaz", "Výkaz DPH"), GroupField("Výkaz DPH"), ClearReference, Neklonovatrocna()>
    Public Property Vykaz() As tDphVykaz
        Get
            Return _Vykaz
        End Get
        Set(value As tDphVykaz)
            SetPropertyValue("Vykaz", _Vykaz, value)
        End Set
    End Property

    ''' <summary>
    ''' Report period label computed by the expression. It is empty with no Vykaz, the quarter
    ''' followed by '.Q' when Vykaz.Mesiac is 0, and otherwise the month padded to two digits.
    ''' Example: Kvartal 3 with Mesiac 0 gives '3.Q', while Mesiac 7 gives '07'. Because it is an
    ''' alias, grids and criteria can use it as well.
    ''' </summary>
    <PersistentAlias("iif(isnull(Vykaz),'',iif(Vykaz.Mesiac=0,ToStr(Vykaz.Kvartal)+'.Q',PadLeft(ToStr(Vykaz.Mesiac),2,'0')))"), DXDisplayName(GetType(tDph), "EcoSunDataRes", "VykazDPH", "Výkaz DPH")>
    Public ReadOnly Property VykazDPH() As String
        Get
            ' EvaluateAlias evaluates the expression in the attribute against this object, so the
            ' getter and any criteria built on the alias always agree.
            Return EvaluateAlias("VykazDPH")
        End Get
    End Property

    Private _VykazDetailZaklad As tDphVykazDetail

    ''' <summary>
    ''' Report detail row that carries this line's base amount; RiadokZaklad and Skupina read
    ''' through it.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "VykazDetailZaklad", "Výkaz detail základ"), GroupField("Výkaz DPH"), ClearReference, Neklonovatrocna()>
    Public Property VykazDetailZaklad() As tDphVykazDetail
        Get
            Return _VykazDetailZaklad
        End Get
        Set(value As tDphVykazDetail)
            SetPropertyValue("VykazDetailZaklad", _VykazDetailZaklad, value)
        End Set
    End Property

    Private _zauctKK As Boolean
    ''' <summary>
    ''' Stored flag, raised through SetPropertyValue so change tracking and OnChanged see every
    ''' change.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ZauctKK", "Zaúčt. koncoroč.koeficientu")>
    Public Property ZauctKK As Boolean
        Get
            Return _zauctKK
        End Get
        Set
            SetPropertyValue(NameOf(ZauctKK), _zauctKK, Value)
        End Set
    End Property

    ''' <summary>
    ''' vypočítaný odvod DPH (záporné čísla sú nadmerné odpočty)
    ''' </summary>
    <PersistentAlias("iif(DphPlnenie.PV=200,DphVykaz, DphVykaz*-1)"), GroupField("Sumár|Výkaz DPH|Celkom")>
    Public ReadOnly Property OdvodDPH() As Decimal
        Get
            ' The expression returns DphVykaz unchanged when DphPlnenie.PV is 200 and negated
            ' otherwise, so DphVykaz 50 yields 50 in the first case and -50 in the second.
            Return EvaluateAlias("OdvodDPH")
        End Get
    End Property

    ''' <summary>
    ''' Row label on the base side. Each link (VykazDetailZaklad, its Riadok, the Riadok's
    ''' Definicia) is tested for null in turn, and the first missing link yields an empty string
    ''' instead of an evaluation error.
    ''' </summary>
    <PersistentAlias("iif(isnull(VykazDetailZaklad),'',iif(isnull(VykazDetailZaklad.Riadok),'',iif(isnull(VykazDetailZaklad.Riadok.Definicia),'',VykazDetailZaklad.Riadok.Definicia.Riadok)))"), DXDisplayName(GetType(tDph), "EcoSunDataRes", "RiadokZaklad", "Riadok základ")>
    Public ReadOnly Property RiadokZaklad() As String
        Get
            Return EvaluateAlias("RiadokZaklad")
        End Get
    End Property

    ''' <summary>
    ''' True when the line has no DatumVykaz, when both ZakladVykaz and DphVykaz are 0, or when the
    ''' plnenie code is N01, N02 or N03. NulujHodnotyPreVykaz clears the dates and the Vykaz
    ''' amounts, so every line it zeroes falls into this set. A line with ZakladVykaz 0 and DphVykaz
    ''' 0 counts here even when it still has a date.
    ''' </summary>
    <PersistentAlias("isnull(DatumVykaz) or (ZakladVykaz=0 and DphVykaz=0) or DphPlnenie.Kod='N01' or DphPlnenie.Kod='N02' or DphPlnenie.Kod='N03'"), DXDisplayName(GetType(tDph), "EcoSunDataRes", "NevstupujeDoDPH", "Nevstupuje do DPH")>
    Public ReadOnly Property NevstupujeDoDPH() As Boolean
        Get
            Return EvaluateAlias("NevstupujeDoDPH")
        End Get
    End Property

    Private _VykazDetailDPH As tDphVykazDetail

    ''' <summary>
    ''' Report detail row that carries this line's Dph amount; RiadokDPH and the Skupina fallback
    ''' read through it.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "VykazDetailDPH", "Výkaz detail DPH"), GroupField("Výkaz DPH"), ClearReference, Neklonovatrocna()>
    Public Property VykazDetailDPH() As tDphVykazDetail
        Get
            Return _VykazDetailDPH
        End Get
        Set(value As tDphVykazDetail)
            SetPropertyValue("VykazDetailDPH", _VykazDetailDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' Month number of DatumDanPln, handed back through this String property; a tax date in March
    ''' yields 3.
    ''' </summary>
    <PersistentAlias("GetMonth(DatumDanPln)"), DXDisplayName(GetType(tDph), "EcoSunDataRes", "MesiacDanPln", "Mesiac daň.pln.")>
    Public ReadOnly Property MesiacDanPln() As String
        Get
            Return EvaluateAlias("MesiacDanPln")
        End Get
    End Property

    ''' <summary>
    ''' Same null-guarded walk as RiadokZaklad, done over VykazDetailDPH.
    ''' </summary>
    <PersistentAlias("iif(isnull(VykazDetailDPH),'',iif(isnull(VykazDetailDPH.Riadok),'',iif(isnull(VykazDetailDPH.Riadok.Definicia),'',VykazDetailDPH.Riadok.Definicia.Riadok)))"), DXDisplayName(GetType(tDph), "EcoSunDataRes", "RiadokDPH", "Riadok DPH")>
    Public ReadOnly Property RiadokDPH() As String
        Get
            Return EvaluateAlias("RiadokDPH")
        End Get
    End Property

    ''' <summary>
    ''' Group of the report row. The base detail wins when it is set, the DPH detail is the
    ''' fallback, and 0 is returned when neither is set. This path runs through
    ''' Definicia.DphVykazDefiniciaRiadok, unlike the Riadok.Definicia walk used by the label
    ''' aliases.
    ''' </summary>
    <PersistentAlias("iif(isnull(VykazDetailZaklad),iif(isnull(VykazDetailDPH),0,VykazDetailDPH.Definicia.DphVykazDefiniciaRiadok.Skupina),VykazDetailZaklad.Definicia.DphVykazDefiniciaRiadok.Skupina)")>
    Public ReadOnly Property Skupina() As eSkupinaVykazuDPH
        Get
            Return EvaluateAlias("Skupina")
        End Get
    End Property

    ''' <summary>
    ''' Row label on the KV side, built with the same null-guarded walk over KontrolnyVykazDetail.
    ''' </summary>
    <PersistentAlias("iif(isnull(KontrolnyVykazDetail),'',iif(isnull(KontrolnyVykazDetail.Riadok),'',iif(isnull(KontrolnyVykazDetail.Riadok.Definicia),'',KontrolnyVykazDetail.Riadok.Definicia.Riadok)))"), DXDisplayName(GetType(tDph), "EcoSunDataRes", "RiadokKV", "Riadok KV")>
    Public ReadOnly Property RiadokKV() As String
        Get
            Return EvaluateAlias("RiadokKV")
        End Get
    End Property

    Private _KontrolnyVykazDetail As tKontrolnyVykazDetail

    ''' <summary>
    ''' KV detail row this line is assigned to; RiadokKV reads its label through it.
    ''' </summary>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "KontrolnyVykazDetail", "Kontrolný výkaz detail"), GroupField("Kontrolný výkaz"), ClearReference, Neklonovatrocna()>
    Public Property KontrolnyVykazDetail() As tKontrolnyVykazDetail
        Get
            Return _KontrolnyVykazDetail
        End Get
        Set(value As tKontrolnyVykazDetail)
            SetPropertyValue("KontrolnyVykazDetail", _KontrolnyVykazDetail, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored code that NastavKodSV recomputes on every save that gets past OnSaving's early exit.
    ''' </summary>
    Private _kodSV As eSuhrnnyVykazKod
    Public Property KodSV As eSuhrnnyVykazKod
        Get
            Return _kodSV
        End Get
        Set
            SetPropertyValue(NameOf(KodSV), _kodSV, Value)
        End Set
    End Property

    ''' <summary>
    ''' Derives KodSV from the plnenie code: VEU02 or VEU03 give Tovary, TO01 gives
    ''' TrojstrannýObchod, and VEU01 or VEU07 give Služby. Any other code, or no DphPlnenie at all,
    ''' leaves the default value from the first assignment, so an old code never survives a change
    ''' of plnenie. Because OnSaving calls this method, a KodSV set by hand is replaced on save.
    ''' </summary>
    Public Sub NastavKodSV()
        KodSV = Nothing
        If DphPlnenie IsNot Nothing Then
            If DphPlnenie.Kod = "VEU02" Or DphPlnenie.Kod = "VEU03" Then
                KodSV = eSuhrnnyVykazKod.Tovary
            ElseIf DphPlnenie.Kod = "TO01" Then
                KodSV = eSuhrnnyVykazKod.TrojstrannýObchod
            ElseIf DphPlnenie.Kod = "VEU01" Or DphPlnenie.Kod = "VEU07" Then
                KodSV = eSuhrnnyVykazKod.Služby
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only DokladFS backs DokladBase here, so a line tied only to a cash, journal or cash-journal
    ''' document reports Nothing. The shared routines read DokladBase for totals, the Dph68d flag,
    ''' the movement type and ICDPH, and they therefore see these values only on DokladFS lines.
    ''' </summary>
    <NonPersistent>
    <MemberDesignTimeVisibility>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DokladBase", "DokladBase")>
    Public Overrides ReadOnly Property DokladBase As tDoklad
        Get
            Return DokladFS
        End Get
    End Property

    <MemberDesignTimeVisibility>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DruhDokladuAkt", "Druh dokladu akt.")>
    Public ReadOnly Property DruhDokladuAkt As tDruhUctDokladu
        Get
            ' Picks the document kind from the first reference that is set, in the order DokladFS,
            ' PokladnaDoklad, DennikDoklad, PenaznyDennikDoklad, and returns Nothing when none is
            ' set. NastavZakladneUdajeDPH uses this value for tDph lines.
            Dim lDruh As tDruhUctDokladu = Nothing
            If DokladFS IsNot Nothing Then
                lDruh = DokladFS.DruhUctDokladu
            ElseIf PokladnaDoklad IsNot Nothing Then
                lDruh = PokladnaDoklad.DruhDokladu
            ElseIf DennikDoklad IsNot Nothing Then
                lDruh = DennikDoklad.DruhDokladu
            ElseIf PenaznyDennikDoklad IsNot Nothing Then
                lDruh = PenaznyDennikDoklad.DruhDokladu
            End If
            Return lDruh
        End Get
    End Property

    ''' <summary>
    ''' Typed document references, each stored in its own column. In this class only the DokladFS
    ''' setter writes them: it copies the assigned document into each field whose type it matches.
    ''' </summary>
    <Persistent("DokladPDFD"), Neklonovatrocna()>
    Private _DokladPDFD As tDokladPDFD
    <Persistent("DokladPDFV"), Neklonovatrocna()>
    Private _DokladPDFV As tDokladPDFV
    <Persistent("DokladVE"), Neklonovatrocna()>
    Private _DokladVE As tDokladVE
    <Persistent("DokladPE"), Neklonovatrocna()>
    Private _DokladPE As tDokladPE
    <Persistent("DokladPI"), Neklonovatrocna()>
    Private _DokladPI As tDokladPI
    <Persistent("DokladVI"), Neklonovatrocna()>
    Private _DokladVI As tDokladVI

    ''' <summary>
    ''' The alias lets the private field be read, filtered and grouped as a public member; the same
    ''' pattern repeats for each typed document field below.
    ''' </summary>
    <PersistentAlias("_DokladPDFD"), GroupField("Doklad")>
    Public ReadOnly Property DokladPDFD As tDokladPDFD
        Get
            Return EvaluateAlias("DokladPDFD")
        End Get
    End Property

    <PersistentAlias("_DokladPDFV"), GroupField("Doklad")>
    Public ReadOnly Property DokladPDFV As tDokladPDFV
        Get
            Return EvaluateAlias("DokladPDFV")
        End Get
    End Property

    <PersistentAlias("_DokladVE"), GroupField("Doklad")>
    Public ReadOnly Property DokladVE As tDokladVE
        Get
            Return EvaluateAlias("DokladVE")
        End Get
    End Property

    <PersistentAlias("_DokladPE"), GroupField("Doklad")>
    Public ReadOnly Property DokladPE As tDokladPE
        Get
            Return EvaluateAlias("DokladPE")
        End Get
    End Property

    <PersistentAlias("_DokladPI"), GroupField("Doklad")>
    Public ReadOnly Property DokladPI As tDokladPI
        Get
            Return EvaluateAlias("DokladPI")
        End Get
    End Property

    <PersistentAlias("_DokladVI"), GroupField("Doklad")>
    Public ReadOnly Property DokladVI As tDokladVI
        Get
            Return EvaluateAlias("DokladVI")
        End Get
    End Property

    ''' <summary>
    ''' Guid of a journal document, kept as an indexed plain value rather than a reference, so
    ''' lookups by that Oid can use the index.
    ''' </summary>
    <NekopirovatAttribute, DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "DennikDokladOid", "Denník doklad Oid"), Indexed>
    Public Property DennikDokladOid As Guid
        Get
            Return _DennikDokladOid
        End Get
        Set
            SetPropertyValue(NameOf(DennikDokladOid), _DennikDokladOid, Value)
        End Set
    End Property
    Private _DennikDokladOid As Guid

    ''' <summary>
    ''' Controls whether DphDalsiRok looks for a copy of this line in the next year's data: it does
    ''' so only for eDphRok.Nasledujuci, unless force is passed.
    ''' </summary>
    <Neklonovatrocna()>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "PrenosDphRok", "Prenos DPH medzi rokmi")>
    Public Property PrenosDphRok As eDphRok
        Get
            Return _PrenosDphRok
        End Get
        Set
            SetPropertyValue(NameOf(PrenosDphRok), _PrenosDphRok, Value)
        End Set
    End Property
    Private _PrenosDphRok As eDphRok

    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' The log text is always empty for this class.
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Nemá zmysel ukladat do DB, vždy načítam živé.
    ''' Vrati DPH v nasledujucom roku.
    ''' </summary>
    Public ReadOnly Property DphDalsiRok(Optional force As Boolean = False) As tDph
        Get
            ' The result is cached. A line that was found is returned directly, and once a lookup
            ' has started the flag makes later calls return Nothing. The flag is set before the
            ' PrenosDphRok test, so the first call decides the outcome, and a later call with
            ' force True does not start a new lookup.
            If _DphDalsiRok IsNot Nothing Then Return _DphDalsiRok
            If _DphDalsiRokLoaded Then Return Nothing
            _DphDalsiRokLoaded = True
            If Not PrenosDphRok = eDphRok.Nasledujuci And Not force Then Return Nothing

            ' There are two ways to find the next year. For calendar years, the current
            ' UctovnyRok's Nasledujuci supplies the year name; otherwise ROTDict gives the AppRok
            ' after the current one. Either way, a missing next year means Nothing.
            If oAplikaciaData.ROT.AppRok.JeKalendarny Then
                Dim rok As tUctovnyRok = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).UctovnyRok(Uow).Nasledujuci
                If rok Is Nothing Then Return Nothing
                ' Builds application data for that year and a new unit of work over it, then asks
                ' it for the object with this line's Oid. The line that comes back, if any, lives
                ' in that new unit of work and not in this line's own.
                Dim lAppData As AplikaciaDataEcoSun = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(oAplikaciaData, rok.Nazov, CType(oAplikaciaData, AplikaciaBase).ROT.Aplikacia)
                Dim lUow = New UnitOfWorkEcoSun(lAppData)
                _DphDalsiRok = lUow.GetObjectByOid(Of tDph)(Me)
                Return _DphDalsiRok
            Else
                ' Non-calendar path; it takes the same steps, with AppRok.Rok as the year key.
                Dim rok As AppRok = oAplikaciaData.ROTDict.NasledujuciRok(oAplikaciaData.ROT.AppRok)
                If rok Is Nothing Then Return Nothing
                Dim lAppData As AplikaciaDataEcoSun = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(oAplikaciaData, rok.Rok, oAplikaciaData.ROT.Aplikacia)
                Dim lUow = New UnitOfWorkEcoSun(lAppData)
                _DphDalsiRok = lUow.GetObjectByOid(Of tDph)(Me)
                Return _DphDalsiRok

            End If
        End Get
    End Property
    Private _DphDalsiRok As tDph = Nothing
    Private _DphDalsiRokLoaded As Boolean = False

    Private _dokladFS As tDokladFS
    ''' <summary>
    ''' Association to the invoice-like document. Besides storing it, the setter fills the matching
    ''' typed field (_DokladVE, _DokladPE and the others). Each type test is a separate If, so every
    ''' field whose type the object matches is written.
    ''' </summary>
    <Association("DokladFS-DphPolozka")>
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DokladFS", "DokladFS")>
    <GroupField("Doklad")>
    <Neklonovatrocna()>
    Public Property DokladFS() As tDokladFS
        Get
            Return _dokladFS
        End Get
        Set(ByVal value As tDokladFS)
            SetPropertyValue(NameOf(DokladFS), _dokladFS, value)

            ' The typed fields are skipped while IsLoading, because on load they come from their
            ' own columns. Setting Nothing, or a document of another type, leaves the earlier
            ' typed fields as they were.
            If Not IsLoading And value IsNot Nothing Then
                'neviem ci ešte niekde používame. Pôvodne chceli, aby v dph bol samotný doklad, ale toto pomaže pre zobrazenie
                'napr v PrehladDPH_SK
                If TypeOf value Is tDokladVE Then
                    _DokladVE = value
                End If
                If TypeOf value Is tDokladPE Then
                    _DokladPE = value
                End If
                If TypeOf value Is tDokladVI Then
                    _DokladVI = value
                End If
                If TypeOf value Is tDokladPI Then
                    _DokladPI = value
                End If
                If TypeOf value Is tDokladPDFV Then
                    _DokladPDFV = value
                End If
                If TypeOf value Is tDokladPDFD Then
                    _DokladPDFD = value
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Cash document that owns the line. It is second in DruhDokladuAkt's order, and OnSaving uses
    ''' it for PPD or VPD.
    ''' </summary>
    Private _PokladnaDoklad As tPokladnicnyDoklad
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "PokladnaDoklad", "Pokladničný doklad")>
    <Association("PokladnaDoklad-DphPolozka")>
    <GroupField("Doklad")>
    <Neklonovatrocna()>
    Public Property PokladnaDoklad() As tPokladnicnyDoklad
        Get
            Return _PokladnaDoklad
        End Get
        Set(ByVal value As tPokladnicnyDoklad)
            SetPropertyValue(NameOf(PokladnaDoklad), _PokladnaDoklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Journal document that owns the line; Delete clears the back reference from its items.
    ''' </summary>
    Private _dennikDoklad As tDennikDoklad
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "DennikDoklad", "Denník")>
    <Association("DennikDoklad-DphPolozka")>
    <GroupField("Doklad")>
    <Neklonovatrocna()>
    Public Property DennikDoklad() As tDennikDoklad
        Get
            Return _dennikDoklad
        End Get
        Set(ByVal value As tDennikDoklad)
            SetPropertyValue(NameOf(DennikDoklad), _dennikDoklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Cash-journal document; SkontrolujParentObject fills it for lines built from
    ''' tPenaznyDennikDPH rows.
    ''' </summary>
    Private _penaznyDennikDoklad As tPenaznyDennikDoklad
    <DXDisplayName(GetType(tDph), "EcoSunDataRes", "PenaznyDennikDoklad", "Peňažný denník")>
    <Association("PenaznyDennik-DphPolozka")>
    <GroupField("Doklad")>
    <Neklonovatrocna()>
    Public Property PenaznyDennikDoklad() As tPenaznyDennikDoklad
        Get
            Return _penaznyDennikDoklad
        End Get
        Set(ByVal value As tPenaznyDennikDoklad)
            SetPropertyValue(NameOf(PenaznyDennikDoklad), _penaznyDennikDoklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Load-once flag: the closed-report counterpart is searched a single time per object, and a
    ''' miss is cached as Nothing too.
    ''' </summary>
    Private NacitalUzavretuPolozku As Boolean = False
    Private _uzavretaPolozka As tDphUzavretyVykaz
    <ShowInGrid(InGrid.Default)>
    Public ReadOnly Property UzavretaPolozka As tDphUzavretyVykaz
        Get
            If Not NacitalUzavretuPolozku Then
                If _uzavretaPolozka Is Nothing Then
                    ' The closed copy is the one whose DphPolozkaOid equals this line's Oid.
                    _uzavretaPolozka = Uow.FindObject(Of tDphUzavretyVykaz)(CriteriaOperator.Parse("DphPolozkaOid = ?", Oid))
                End If
                NacitalUzavretuPolozku = True
            End If
            Return _uzavretaPolozka
        End Get
    End Property

    ''' <summary>
    ''' Text describing the differences against the closed copy, computed once per object. Later
    ''' edits to the line are not reflected until the object is loaded again.
    ''' </summary>
    Private NacitalRozdiely As Boolean = False
    Private _rozdielyOprotiUzavretemu As String
    <ShowInGrid(InGrid.Default)>
    Public ReadOnly Property RozdielyOprotiUzavretemu As String
        Get
            If Not NacitalRozdiely Then
                If UzavretaPolozka Is Nothing Then
                    _rozdielyOprotiUzavretemu = "Uzavretá položka neexistuje"
                Else
                    ' RozdielneProperty compares this line with the closed copy and returns the
                    ' text that the grid shows.
                    _rozdielyOprotiUzavretemu = RozdielneProperty(UzavretaPolozka)
                End If
                NacitalRozdiely = True
            End If
            Return _rozdielyOprotiUzavretemu
        End Get
    End Property
    ''' <summary>
    ''' Pozri metody VytvorKontaciu.
    ''' </summary>
    ''' <param name="gd"></param>
    Public Sub VytvorKontaciu(ByVal gd As GeneratorDavky)
        ' Posts the KK difference twice: first the MaDat side, then the Dal side, each into a new
        ' tKontacia from GetKontacia.
        KontaciaKK(gd, True)
        KontaciaKK(gd, False)
    End Sub
    Private Sub KontaciaKK(ByVal gd As GeneratorDavky, md As Boolean)
        ' Nothing is posted when RozdielDphVykazKK is 0. lSetDphTyp picks the DPH account from
        ' DphPlnenie by the rate's type and level: Základná uses UcetDphZakladna, Znížená at the
        ' first level uses UcetDphZnizena, and at the second level UcetDphDruhaZnizena. Any other
        ' combination leaves Ucet unset.
        If RozdielDphVykazKK = 0 Then Return
        Dim lSetDphTyp = Sub(kon As tKontacia)
                             Select Case DphSadzba.TypDph
                                 Case eDphTyp.Základná
                                     kon.Ucet = DphPlnenie.UcetDphZakladna
                                 Case eDphTyp.Znížená
                                     Select Case DphSadzba.Uroven
                                         Case eDphUroven.Prvá
                                             kon.Ucet = DphPlnenie.UcetDphZnizena
                                         Case eDphUroven.Druhá
                                             kon.Ucet = DphPlnenie.UcetDphDruhaZnizena
                                     End Select

                             End Select
                         End Sub
        Dim lKontacia As tKontacia
        lKontacia = GetKontacia(gd)
        ' Each entry is a header entry dated with the batch date.
        lKontacia.Datum = gd.Datum
        lKontacia.TypKontacie = eTypKontacie.Hlavicka
        ' The note is cut with Left to the maximum column size from GetMaxPropertySize, so a long
        ' agenda and document number cannot overflow the column.
        lKontacia.Poznamka = Left(AgendaDokladu.ToString() & " " & CisloDokladu.ToString() & "- rozdiel medzi DPH podľa priebež.koef. a DPH podľa KK", oAplikaciaData.GetMaxPropertySize(GetType(tKontacia), NameOf(tKontacia.Poznamka), False))
        ' The sign of RozdielDphVykazKK picks the accounts, and the posted amount is always
        ' positive. Example with +10: MaDat 10 on the DPH account and Dal 10 on
        ' KoeficientUcetNakladovy. With -10: MaDat 10 on KoeficientUcetVynosovy and Dal 10 on the
        ' DPH account.
        If md Then
            If RozdielDphVykazKK > 0 Then
                lSetDphTyp(lKontacia)
                lKontacia.MaDat = RozdielDphVykazKK
            Else
                ' Accounts from the settings are loaded by Oid into this line's unit of work, so
                ' the entry can reference them.
                lKontacia.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(Uow.AplikaciaDataEcoSun.Nastavenia.GlobalPu.KoeficientUcetVynosovy)
                lKontacia.MaDat = RozdielDphVykazKK * -1
            End If
        Else
            If RozdielDphVykazKK > 0 Then
                lKontacia.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(Uow.AplikaciaDataEcoSun.Nastavenia.GlobalPu.KoeficientUcetNakladovy)
                lKontacia.Dal = RozdielDphVykazKK
            Else
                lSetDphTyp(lKontacia)
                lKontacia.Dal = RozdielDphVykazKK * -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates the entry in the line's unit of work and adds it to Kontacie before filling it.
    ''' ObdobieMesiac comes from the batch date: the calendar month for calendar years, otherwise
    ''' the period of the fiscal year that contains the date, or 0 when no year covers it or no
    ''' period can be derived. gd's Datum is read from the start, so a batch must be passed.
    ''' </summary>
    Private Function GetKontacia(ByVal gd As GeneratorDavky) As tKontacia
        Dim kon As tKontacia = New tKontacia(Uow)
        Kontacie.Add(kon)
        Dim lAppRok As AppRok
        Dim lObdobie As Integer
        If oAplikaciaData.ROT.AppRok.JeKalendarny Then
            kon.ObdobieMesiac = gd.Datum.Month
        Else
            lAppRok = oAplikaciaData.ROTDict.RokPreDatum(gd.Datum)
            If lAppRok IsNot Nothing AndAlso lAppRok.TryObdobieZDatumu(gd.Datum, lObdobie) Then
                kon.ObdobieMesiac = lObdobie
            Else
                kon.ObdobieMesiac = 0
            End If
        End If

        If gd IsNot Nothing Then kon.CisloDokladu = gd.CisloDokladu
        Return kon
    End Function
    Private _Kontacie As XPCollectionSun(Of tKontacia)
    Public ReadOnly Property Kontacie() As XPCollectionSun(Of tKontacia)
        Get
            ' The collection is created on first access and kept, so entries added by GetKontacia
            ' accumulate on this object for as long as it lives.
            If _Kontacie Is Nothing Then
                _Kontacie = New XPCollectionSun(Of tKontacia)(Uow, False)
            End If
            Return _Kontacie
        End Get
    End Property
    ''' <summary>
    ''' Finds the line in DphPolozky that an item must add into, or creates it. The search key
    ''' depends on the mode. Without calculation, only plnenie, charakter, original invoice, tariff
    ''' and MJ count. With calculation, the rate counts too, and lines that are not self-assessed
    ''' also add Koeficient, PomernyOdpocet and BezKrateniaZakladu. Cash-journal rows add their
    ''' flags, KV number, date and organization. lSpotrebnaDan keeps excise lines apart, and items
    ''' with equal keys share one line.
    ''' </summary>
    Public Shared Function NajdiDphPolozku(ByVal polozka As iPolDPH, ByVal DphPolozky As XPCollectionSun, ByVal TpohDPH As Boolean, ByVal DphVypocet As eDphVypocet, lSamoZdanenie As Boolean, Dobropis As Boolean, VypocetKomodity As Boolean, lOrganizacia As tOrganizacia, lZjednodusenyDoklad As Boolean, lTypDokladu As tDokladTyp, lSomPDF As Boolean, lCisloKV As String, lERP As Boolean, lSpotrebnaDan As Boolean) As tDphBase
        ' Only VratenieTovaruShop and Dobropis items keep their own charakter; every other item
        ' charakter maps to Základná, so for example a KorekciaShop item lands on a Základná line.
        Dim lCharakterPolozky As eCharakterPolozkyDph = eCharakterPolozkyDph.Základná
        If polozka.CharakterPolozky = eCharakterPolozky.VratenieTovaruShop Then lCharakterPolozky = eCharakterPolozkyDph.VratenieTovaruShop
        If polozka.CharakterPolozky = eCharakterPolozky.Dobropis Then lCharakterPolozky = eCharakterPolozkyDph.Dobropis
        Dim lCisloPovodnejFA = String.Empty
        ' The original invoice number joins the key only for credit notes, marked either by the
        ' Dobropis flag or by the item charakter. Other items use an empty string, so ordinary
        ' items group together across invoices.
        If Dobropis Or polozka.CharakterPolozky = eCharakterPolozky.Dobropis Then
            lCisloPovodnejFA = polozka.CisloPovodnejFA
        End If

        Dim lColnySadzobnik As tColnySadzobnik = Nothing
        Dim lMJ As tMJ = Nothing

        ' Tariff and MJ enter the key only in commodity mode and only for tariffs marked Komodita.
        ' A tPolFS with its own tariff uses that tariff; other items use the stock card's
        ' catalogue tariff or, for tPolPDF, the item's own tariff, whose MJ counts only with
        ' UplatnitMJvPF. Otherwise both stay Nothing and items merge whatever their tariff.
        If VypocetKomodity Then
            If TypeOf polozka Is tPolFS AndAlso DirectCast(polozka, tPolFS).ColnySadzobnikPolozky IsNot Nothing Then
                If DirectCast(polozka, tPolFS).ColnySadzobnikPolozky.Komodita Then
                    lColnySadzobnik = DirectCast(polozka, tPolFS).ColnySadzobnikPolozky
                    lMJ = polozka.MJ
                End If
            Else
                If polozka.SkladKarta?.Katalog.ColnySadzobnik?.Komodita Then
                    lColnySadzobnik = polozka.SkladKarta.Katalog.ColnySadzobnik
                    lMJ = polozka.MJ
                ElseIf TypeOf polozka Is tPolPDF Then
                    If DirectCast(polozka, tPolPDF).ColnySadzobnik?.Komodita Then
                        lColnySadzobnik = DirectCast(polozka, tPolPDF).ColnySadzobnik

                        If DirectCast(DphPolozky.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UplatnitMJvPF Then
                            lMJ = polozka.MJ
                        End If
                    End If
                End If
            End If
        End If

        Dim novaDph As tDphBase
        ' Without calculation the rate is not part of the key, so items with different rates but
        ' equal plnenie land on one line.
        If DphVypocet = eDphVypocet.Nepočítať Then
            novaDph = DphPolozky.NajdiObjekt(CriteriaOperator.Parse($"{NameOf(DphPlnenie)}=? and CharakterPolozky=? and CisloPovodnejFA=? and ColnySadzobnik=? and MJ=?", polozka.DphPlnenie, lCharakterPolozky, lCisloPovodnejFA, lColnySadzobnik, lMJ))
        Else

            ' Cash-journal rows extend the key with the document flags, KV number, tax date and
            ' organization, so rows with different dates or partners never share a line.
            If TypeOf polozka Is tPenaznyDennikDPH Then
                ' Self-assessed counterpart lines are keyed by the paired DphPlnenie.Samozdanenie
                ' with Samozdanenie True; Koeficient, PomernyOdpocet and BezKrateniaZakladu are
                ' left out of that key.
                If lSamoZdanenie Then
                    novaDph = DphPolozky.NajdiObjekt(CriteriaOperator.Parse("DphPlnenie=? and DphSadzba=? and Samozdanenie=? and CharakterPolozky=? and CisloPovodnejFA=? and ColnySadzobnik=? and MJ=? and SpotrebnaDan=? and ZjednodusenyDoklad=? and ERP=? And CisloKV=? And DatumDanPln=? And Organizacia=?", polozka.DphPlnenie.Samozdanenie, polozka.DphSadzba, True, lCharakterPolozky, lCisloPovodnejFA, lColnySadzobnik, lMJ, lSpotrebnaDan, lZjednodusenyDoklad, lERP, lCisloKV, polozka.DatumDanPln, polozka.Organizacia))
                Else
                    novaDph = DphPolozky.NajdiObjekt(CriteriaOperator.Parse("DphPlnenie=? and DphSadzba=? and Koeficient=? and CharakterPolozky=? and CisloPovodnejFA=? and ColnySadzobnik=? and MJ=? and PomernyOdpocet=? and SpotrebnaDan=? and BezKrateniaZakladu=? and ZjednodusenyDoklad=? and ERP=? And CisloKV=? And DatumDanPln=? And Organizacia=?", polozka.DphPlnenie, polozka.DphSadzba, polozka.Koeficient, lCharakterPolozky, lCisloPovodnejFA, lColnySadzobnik, lMJ, polozka.PomernyOdpocet, lSpotrebnaDan, polozka.BezKrateniaZakladu, lZjednodusenyDoklad, lERP, lCisloKV, polozka.DatumDanPln, polozka.Organizacia))
                End If
            Else
                If lSamoZdanenie Then
                    novaDph = DphPolozky.NajdiObjekt(CriteriaOperator.Parse("DphPlnenie=? and DphSadzba=? and Samozdanenie=? and CharakterPolozky=? and CisloPovodnejFA=? and ColnySadzobnik=? and MJ=? and SpotrebnaDan=?", polozka.DphPlnenie.Samozdanenie, polozka.DphSadzba, True, lCharakterPolozky, lCisloPovodnejFA, lColnySadzobnik, lMJ, lSpotrebnaDan))
                Else
                    novaDph = DphPolozky.NajdiObjekt(CriteriaOperator.Parse("DphPlnenie=? and DphSadzba=? and Koeficient=? and CharakterPolozky=? and CisloPovodnejFA=? and ColnySadzobnik=? and MJ=? and PomernyOdpocet=? and SpotrebnaDan=? and BezKrateniaZakladu=?", polozka.DphPlnenie, polozka.DphSadzba, polozka.Koeficient, lCharakterPolozky, lCisloPovodnejFA, lColnySadzobnik, lMJ, polozka.PomernyOdpocet, lSpotrebnaDan, polozka.BezKrateniaZakladu))
                End If
            End If
        End If

        ' When a commodity tariff applies, an existing line gets the item's units added: a non-PDF
        ' item adds Vydaj_mj, while a tPolPDF adds TagNum1, and only with UplatnitMJvPF. Example:
        ' a line holding Vydaj_mj 5 plus an item with 3 ends at 8.
        If novaDph IsNot Nothing Then
            If lColnySadzobnik IsNot Nothing AndAlso TryCast(polozka, tPolPDF) Is Nothing Or (lColnySadzobnik IsNot Nothing AndAlso TypeOf polozka Is tPolPDF AndAlso DirectCast(DphPolozky.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UplatnitMJvPF) Then
                novaDph.Vydaj_mj = novaDph.Vydaj_mj + If(TypeOf polozka Is tPolPDF, DirectCast(polozka, tPolPDF).TagNum1, polozka.Vydaj_mj)

            End If

            Return novaDph
        End If

        Dim lseit As tDphBase

        ' TpohDPH picks the class: tDph when it is True, tDphNedanova otherwise.
        ' DajRecyklovanyAleboNovy hands back an object of that class, either reused from earlier
        ' recycling when the collection holds one, or new.
        If TpohDPH Then
            lseit = DphPolozky.DajRecyklovanyAleboNovy(DphPolozky.Session.Dictionary.GetClassInfo(GetType(tDph)))
        Else
            lseit = DphPolozky.DajRecyklovanyAleboNovy(DphPolozky.Session.Dictionary.GetClassInfo(GetType(tDphNedanova)))
        End If

        ' Lines created here are not logged.
        lseit.WriteLog = False

        ' In calculated modes the rate, the plnenie (the paired one for self-assessment) and the
        ' deduction settings are copied. Without calculation only the plnenie is set, and
        ' Samozdanenie stays False.
        If Not DphVypocet = eDphVypocet.Nepočítať Then
            lseit.DphSadzba = polozka.DphSadzba
            If lSamoZdanenie Then
                lseit.DphPlnenie = polozka.DphPlnenie.Samozdanenie
                lseit.Samozdanenie = True
            Else

                lseit.DphPlnenie = polozka.DphPlnenie
                lseit.Samozdanenie = False
            End If

            lseit.Koeficient = polozka.Koeficient
            lseit.PomernyOdpocet = polozka.PomernyOdpocet
            lseit.PomernyOdpocetZaklad = polozka.PomernyOdpocetZaklad
            lseit.BezKrateniaZakladu = polozka.BezKrateniaZakladu
        Else
            lseit.DphPlnenie = polozka.DphPlnenie
            lseit.Samozdanenie = False
        End If

        lseit.CisloPovodnejFA = lCisloPovodnejFA
        lseit.CharakterPolozky = lCharakterPolozky
        lseit.ColnySadzobnik = lColnySadzobnik

        ' Commodity MJ and units: non-PDF items copy MJ and Vydaj_mj. The ElseIf is reached with a
        ' tariff set only when the item is a tPolPDF, so its DirectCast holds; it copies TagNum1
        ' when UplatnitMJvPF is on.
        If lColnySadzobnik IsNot Nothing AndAlso TryCast(polozka, tPolPDF) Is Nothing Then
            lseit.MJ = polozka.MJ
            lseit.Vydaj_mj = polozka.Vydaj_mj

        ElseIf lColnySadzobnik IsNot Nothing AndAlso DirectCast(DphPolozky.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UplatnitMJvPF Then
            lseit.MJ = polozka.MJ
            lseit.Vydaj_mj = DirectCast(polozka, tPolPDF).TagNum1

        End If

        lseit.Organizacia = lOrganizacia
        lseit.ZjednodusenyDoklad = lZjednodusenyDoklad
        lseit.ERP = lERP
        lseit.CisloKV = lCisloKV

        ' Cash items take their KV number from VS, and empty values for the KV number and the
        ' original invoice number are stored as '0'.
        If TypeOf polozka Is tPokladnicnyDokladPol Then
            lseit.CisloKV = DirectCast(polozka, tPokladnicnyDokladPol).VS
            If lseit.CisloKV.IsEmpty Then lseit.CisloKV = "0"
            If lseit.CisloPovodnejFA.IsEmpty Then lseit.CisloPovodnejFA = "0"
        End If

        ' Cash-journal rows carry their own organization and tax date, and the report and KV dates
        ' follow that tax date.
        If TypeOf polozka Is tPenaznyDennikDPH Then
            lseit.Organizacia = polozka.Organizacia
            lseit.DatumDanPln = polozka.DatumDanPln
            lseit.DatumVykaz = polozka.DatumDanPln
            lseit.DatumKV = polozka.DatumDanPln
        End If

        ' Once added, the line is found by NajdiObjekt for later items with the same key;
        ' SkontrolujParentObject then links a cash-journal parent where one applies.
        DphPolozky.Add(lseit)

        SkontrolujParentObject(lseit, polozka)

        Return lseit
    End Function

    ''' <summary>
    ''' Acts only on tDph lines built from tPenaznyDennikDPH rows: an empty PenaznyDennikDoklad is
    ''' filled from the row's Dennik.DennikDoklad, and an existing link is kept.
    ''' </summary>
    Private Shared Sub SkontrolujParentObject(ByVal novaDph As tDphBase, ByVal polozka As iPolDPH)
        If TypeOf novaDph Is tDph Then
            Dim denn As tDph = DirectCast(novaDph, tDph)
            If TypeOf polozka Is tPenaznyDennikDPH Then
                If denn.PenaznyDennikDoklad Is Nothing Then denn.PenaznyDennikDoklad = DirectCast(polozka, tPenaznyDennikDPH).Dennik.DennikDoklad
            End If
        End If
    End Sub

    ''' <summary>
    ''' Totals the lines that match an item for self-assessment. All ByRef outputs are reset to 0
    ''' first, and excise lines are skipped. Only lines whose DphPlnenie has a Samozdanenie partner
    ''' and that pass JeRovnakaPolozkaDphSamozdanenia add in: pre-deduction Dph and Zaklad go to the
    ''' self-assessment totals, and document Dph, Zaklad and CmDph go to the document totals. Two
    ''' matching lines with Dph 20 and 10 leave lDokladDph at 30.
    ''' </summary>
    Public Shared Sub DajHodnotyDphSamozdanenie(ByVal PolozkyDPH As XPCollectionSun, ByVal Polozka As iPolDPH, ByRef lSamozdanenieZaklad As Decimal, ByRef lSamozdanenieDph As Decimal, ByRef lDokladZaklad As Decimal, ByRef lDokladDph As Decimal, ByRef lCmDokladDph As Decimal, lSamozdnanenie As tDphPlnenie)
        lSamozdanenieDph = 0
        lSamozdanenieZaklad = 0
        lDokladDph = 0
        lDokladZaklad = 0
        lCmDokladDph = 0

        For Each PolDPHdruhyCyklus As tDphBase In PolozkyDPH
            If PolDPHdruhyCyklus.SpotrebnaDan Then
                Continue For
            End If

            If PolDPHdruhyCyklus.DphPlnenie?.Samozdanenie IsNot Nothing Then
                If JeRovnakaPolozkaDphSamozdanenia(Polozka, PolDPHdruhyCyklus) Then
                    lSamozdanenieDph = lSamozdanenieDph + PolDPHdruhyCyklus.DphPredOdpoctom
                    lSamozdanenieZaklad = lSamozdanenieZaklad + PolDPHdruhyCyklus.ZakladPredOdpoctom

                    lDokladDph = lDokladDph + PolDPHdruhyCyklus.Dph
                    lDokladZaklad = lDokladZaklad + PolDPHdruhyCyklus.Zaklad
                    lCmDokladDph = lCmDokladDph + PolDPHdruhyCyklus.CmDph
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' A line matches when its Samozdanenie partner is the same object as the item's, the rate
    ''' percent is equal, the line is not itself self-assessed (which keeps the counterpart out of
    ''' its own totals), and its charakter is neither DopisanaKorekcia nor KorekciaVFP. Non-PDF
    ''' items must also match the original invoice number. The operands are joined with And, so
    ''' every one is evaluated and the line's DphSadzba must be set.
    ''' </summary>
    Private Shared Function JeRovnakaPolozkaDphSamozdanenia(ByVal Polozka As iPolDPH, ByVal PolDPHdruhyCyklus As tDphBase) As Boolean
        If TypeOf Polozka Is tPolPDF Then
            Return PolDPHdruhyCyklus.DphPlnenie.Samozdanenie Is Polozka.DphPlnenie.Samozdanenie And PolDPHdruhyCyklus.DphSadzba.Percento = Polozka.DphSadzba.Percento And Not PolDPHdruhyCyklus.Samozdanenie And Not PolDPHdruhyCyklus.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia And Not PolDPHdruhyCyklus.CharakterPolozky = eCharakterPolozkyDph.KorekciaVFP
        End If

        Return PolDPHdruhyCyklus.DphPlnenie.Samozdanenie Is Polozka.DphPlnenie.Samozdanenie And PolDPHdruhyCyklus.DphSadzba.Percento = Polozka.DphSadzba.Percento And Not PolDPHdruhyCyklus.Samozdanenie And PolDPHdruhyCyklus.CisloPovodnejFA = Polozka.CisloPovodnejFA And Not PolDPHdruhyCyklus.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia And Not PolDPHdruhyCyklus.CharakterPolozky = eCharakterPolozkyDph.KorekciaVFP
    End Function
    ''' <summary>
    ''' Entry point for rebuilding a document's lines. The private overload does the per-item pass,
    ''' and its JeKorekcia result is kept in a local here. A set customs payment date then restates
    ''' the lines to that date; without one, dph68 invoices are split by their payments. The customs
    ''' path takes precedence, so dph68 has no effect when DatumUhradyCU is given. Nothing for a
    ''' Date means the type's default value.
    ''' </summary>
    Public Shared Sub AktualizujDphPolozky(ByVal PolozkyDPH As XPCollectionSun, ByVal Polozky As XPCollectionSun, ByVal TpohDPH As Boolean, ByVal DphVypocet As eDphVypocet, ByVal DatumDanPln As Date, ByVal DatumVykaz As Date, ByVal DatumKV As Date, ByVal Kurz As Decimal, ByVal lKurzPreDPh As Decimal, ByVal Dobropis As Boolean, dph68 As Boolean, JeFa As Boolean, PolozkyUhrad As XPCollectionSun(Of tSaldoPol), ByVal Pomer As Decimal, ByVal lOrganizacia As tOrganizacia, lZjednodusenyDoklad As Boolean, lTypDokladu As tDokladTyp, lSomPDF As Boolean, lCisloKV As String, lERP As Boolean, Optional DatumUhradyCU As Date = Nothing)

        Dim JeKorekcia As Boolean = False

        AktualizujDphPolozky(PolozkyDPH, Polozky, TpohDPH, DphVypocet, DatumDanPln, DatumVykaz, DatumKV, Kurz, lKurzPreDPh, Dobropis, JeKorekcia, JeFa, Pomer, lOrganizacia, lZjednodusenyDoklad, lTypDokladu, lSomPDF, lCisloKV, lERP)

        If DatumUhradyCU <> Nothing AndAlso DatumUhradyCU <> Nothing Then
            AktualizujPolozkyPodlaDatumuUhradaColnemuUradu(PolozkyDPH, DatumUhradyCU)
        End If

        ' The payment split needs dph68, JeFa and no customs date; PolozkyUhrad supplies the
        ' payments.
        If dph68 And JeFa And (DatumUhradyCU = Nothing OrElse DatumUhradyCU = Nothing) Then
            AktualizujDphPodlaUhrad(PolozkyDPH, PolozkyUhrad)
        End If

    End Sub
    ''' <summary>
    ''' Restates D02 lines to the customs payment date ucu. Earlier Dph68D lines are recycled first,
    ''' so reruns do not duplicate them. Every remaining line then has its Vykaz and PredOdpoctom
    ''' values copied into the Pre69D fields, which later payment runs and DorovnajCenty read.
    ''' </summary>
    Public Shared Sub AktualizujPolozkyPodlaDatumuUhradaColnemuUradu(ByVal PolozkyDPH As XPCollectionSun, ucu As Date)
        PolozkyDPH.Recykluj(CriteriaOperator.Parse("CharakterPolozky = ?", eCharakterPolozkyDph.Dph68D))
        Dim lHodnoty As New System.Collections.ArrayList
        For Each DphPol As tDphBase In PolozkyDPH
            DphPol.ZakladPre69D = DphPol.ZakladVykaz
            DphPol.DphPre69D = DphPol.DphVykaz
            DphPol.CelkomPre69D = DphPol.CelkomVykaz

            DphPol.ZakladPre69DPredOdpoctom = DphPol.ZakladPredOdpoctom
            DphPol.DphPre69DPredOdpoctom = DphPol.DphPredOdpoctom
            DphPol.CelkomPre69DPredOdpoctom = DphPol.CelkomPredOdpoctom

            lHodnoty.Add(DphPol)
        Next

        ' The loop walks the snapshot in lHodnoty, not the live collection, so lines added here
        ' are not visited again, and higher rates are handled first. Lines with DphVykaz 0, or
        ' with a plnenie code other than D02, get no copy.
        For Each youngdph As tDphBase In (From n As tDphBase In lHodnoty
                                          Order By n.DphSadzba.Percento Descending)
            If youngdph.DphVykaz = 0 Then Continue For
            If youngdph.DphPlnenie?.Kod <> "D02" Then Continue For

            Dim newDph As tDphBase = PolozkyDPH.DajRecyklovanyAleboNovy(PolozkyDPH.Session.Dictionary.GetClassInfo(GetType(tDph)))
            ' The copy starts as a full import of the source. It then gets Dph68D, the customs
            ' date for both report dates, no payment, and the source in ZaznamVysporiadanyUhradou.
            ' DphVykaz takes what the source still has to settle, while ZakladVykaz keeps the full
            ' base: with ZakladVykaz 100 and 20 still to settle, CelkomVykaz is 120.
            newDph.ImportPropertyFrom(youngdph, False)
            newDph.ZaznamVysporiadanyUhradou = Nothing
            newDph.CharakterPolozky = eCharakterPolozkyDph.Dph68D
            newDph.DatumVykaz = ucu
            newDph.DatumKV = ucu
            newDph.SaldoPol = Nothing
            newDph.DphVykaz = youngdph.Dph68dOstavaVysporiadatUhradami
            newDph.DphVykazKV = newDph.DphVykaz
            newDph.ZakladVykaz = youngdph.ZakladVykaz
            newDph.CelkomVykaz = newDph.ZakladVykaz + newDph.DphVykaz

            newDph.DphPredOdpoctom = newDph.DphVykaz
            newDph.ZaznamVysporiadanyUhradou = youngdph

            ' Document amounts are zeroed so the copy adds only report values and does not double
            ' the document totals.
            newDph.Celkom = 0
            newDph.Dph = 0
            newDph.Zaklad = 0
            newDph.CmCelkom = 0
            newDph.CmDph = 0
            newDph.CmZaklad = 0

            PolozkyDPH.Add(newDph)
        Next

        ' The sources are zeroed last, after every copy has read their values;
        ' NulujHodnotyPreVykaz may leave some of them untouched under its own exit rule.
        For Each dpf As tDphBase In lHodnoty
            NulujHodnotyPreVykaz(dpf, True)
        Next

    End Sub

    ''' <summary>
    ''' Turns one payment into Dph68D lines. The amount lCiastkaUhradyPreDPH is spent across the
    ''' source lines, highest rate first. Each line takes at most what it still has to settle, until
    ''' the amount is used up.
    ''' </summary>
    Public Shared Sub PridajNovePolozkyDphZUhrad(ByVal PolozkyDPH As XPCollectionSun, ByVal lPomer As Decimal, ByVal lZdrojovePolozkyDPH As ArrayList, lCiastkaUhradyPreDPH As Decimal, lPolozkaUhrady As tSaldoPol)
        If PolozkyDPH.Count = 0 Then Exit Sub

        Dim lCelkomUhrady As Decimal = lCiastkaUhradyPreDPH
        Dim newDph As tDphBase

        For Each DphPol As tDphBase In (From n As tDphBase In lZdrojovePolozkyDPH
                                        Order By n.DphSadzba.Percento Descending)
            If lCelkomUhrady <= 0 Then Exit Sub
            ' For a JCD payment that is not marked Dph68D, only D02 lines qualify; lines with no
            ' reported Dph are skipped in every case.
            If lPolozkaUhrady.Saldo.JCD And Not lPolozkaUhrady.Saldo.Dph68D And DphPol.DphPlnenie?.Kod <> "D02" Then Continue For
            If DphPol.DphVykaz = 0 Then Continue For

            ' The starting point is what the line still has to settle. A DopisanaKorekcia line
            ' instead uses its snapshot minus the gap between its Dph and that remainder: Dph 30,
            ' remainder 10 and DphPre69D 25 give 25 - 20 = 5.
            Dim lDphPercento = DphPol.Dph68dOstavaVysporiadatUhradami
            Dim lDopisanaKorekcia As Boolean = DphPol.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia
            If lDopisanaKorekcia Then
                Dim rozdiel = DphPol.Dph - lDphPercento
                lDphPercento = DphPol.DphPre69D - rozdiel
            End If

            If lDphPercento = 0 Then Continue For

            newDph = PolozkyDPH.DajRecyklovanyAleboNovy(PolozkyDPH.Session.Dictionary.GetClassInfo(GetType(tDph)))
            newDph.ImportPropertyFrom(DphPol, False)
            newDph.ZaznamVysporiadanyUhradou = Nothing
            newDph.SaldoPol = lPolozkaUhrady
            newDph.CharakterPolozky = eCharakterPolozkyDph.Dph68D
            newDph.DatumVykaz = lPolozkaUhrady.Datum
            newDph.DatumKV = lPolozkaUhrady.Datum

            ' Takes the smaller of the line's remainder and the payment still left: a remainder of
            ' 40 with 25 left gives 25.
            newDph.DphVykaz = If(lDphPercento >= lCelkomUhrady, lCelkomUhrady, lDphPercento)

            ' With a partial deduction percentage, except on corrections, the amount is replaced
            ' by the rounded Dph times (1 - PomernyOdpocet/100). Dph 21.004 at 30 gives 21.00 ×
            ' 0.7 = 14.70, and that value is what the remaining payment is reduced by.
            If newDph.PomernyOdpocet <> 0 AndAlso Not lDopisanaKorekcia Then
                newDph.DphVykaz = Math.Round(newDph.Dph, 2) * (1 - newDph.PomernyOdpocet / 100)
            End If

            newDph.ZaznamVysporiadanyUhradou = DphPol

            newDph.DphPredOdpoctom = newDph.DphVykaz

            lCelkomUhrady -= newDph.DphVykaz
            ' Scale factor of this slice: DphVykaz over the line's Dph, or over DphPre69D for
            ' corrections. At this point Dph still holds the imported source value, because it is
            ' zeroed only further down. DphVykaz 10 over Dph 40 gives 0.25, so CelkomPre69D 240
            ' yields CelkomVykaz 60 and ZakladVykaz 50.
            Dim lColnyKoeficient = newDph.DphVykaz / If(lDopisanaKorekcia, DphPol.DphPre69D, newDph.Dph)

            newDph.CelkomVykaz = Matematicke.Round2(newDph.CelkomPre69D * lColnyKoeficient, 2)
            newDph.ZakladVykaz = newDph.CelkomVykaz - newDph.DphVykaz

            ' Corrections also scale their pre-deduction snapshot by the same factor, rounded to
            ' cents.
            If lDopisanaKorekcia Then
                newDph.ZakladPredOdpoctom = Matematicke.Round2(DphPol.ZakladPre69DPredOdpoctom * lColnyKoeficient, 2)
                newDph.DphPredOdpoctom = Matematicke.Round2(DphPol.DphPre69DPredOdpoctom * lColnyKoeficient, 2)
                newDph.CelkomPredOdpoctom = Matematicke.Round2(DphPol.CelkomPre69DPredOdpoctom * lColnyKoeficient, 2)
            End If

            ' Document amounts and units are cleared, and tariff and MJ dropped, so the payment
            ' line carries report values only.
            newDph.Celkom = 0
            newDph.Dph = 0
            newDph.Zaklad = 0
            newDph.CmCelkom = 0
            newDph.CmDph = 0
            newDph.CmZaklad = 0
            newDph.ColnySadzobnik = Nothing
            newDph.MJ = Nothing
            newDph.Vydaj_mj = 0

            newDph.DphVykazKV = newDph.DphVykaz
            PolozkyDPH.Add(newDph)
        Next
    End Sub
    ''' <summary>
    ''' Recycles every PDF line, so a fresh PridajNovePolozkyDphPDF run starts without them.
    ''' </summary>
    Public Shared Sub VymazPolozkyDphPDF(ByVal PolozkyDPH As XPCollectionSun)
        PolozkyDPH.Recykluj(CriteriaOperator.Parse("CharakterPolozky=?", eCharakterPolozkyDph.PDF))
    End Sub

    ''' <summary>
    ''' Adds negative PDF lines that deduct an advance document (lPolozkaUhrady.DokladPDF) from this
    ''' document's lines. The document's own lines and the advance's lines are each grouped by
    ''' plnenie, rate percent and tariff. Matching groups get a ratio, which is then scaled by the
    ''' paid amount. One deduction line per group is created from the group's first document line,
    ''' with its amounts multiplied by the negative ratio.
    ''' </summary>
    Public Shared Sub PridajNovePolozkyDphPDF(PolozkyDPH As XPCollectionSun, ByVal lPolozkaUhrady As tSaldoPol, ByVal DatumDanPln As Date, lOrganizacia As tOrganizacia, lDoklad As tDoklad)
        Dim newDph As tDphBase
        Dim lPDPVPolozky As tDokladPDF = lPolozkaUhrady.DokladPDF
        ' Report and KV dates default to the document's own, and lDoklad must be a tDokladPEVE for
        ' these casts. When lines exist, the dates of the earliest created line win, which needs
        ' every line in the collection to be a tDph for the Cast.
        Dim lDatumVykaz As Date = DirectCast(lDoklad, tDokladPEVE).DatumVykaz
        Dim lDatumKV As Date = DirectCast(lDoklad, tDokladPEVE).DatumKV
        If PolozkyDPH?.Count > 0 Then
            Dim vyklaodvo = PolozkyDPH.Cast(Of tDph).OrderBy(Function(f) f.LogDatumVytvorenia).First()
            lDatumVykaz = vyklaodvo.DatumVykaz
            lDatumKV = vyklaodvo.DatumKV
        End If

        If lPDPVPolozky IsNot Nothing Then
            Dim DphPDPV As List(Of ZastupcaSadzbyPlnenia) = GetDokladoveDPH(PolozkyDPH)
            Dim DphKV As List(Of ZastupcaSadzbyPlnenia) = GetPreddavkoveDPH(lPDPVPolozky)

            'working example - group by nepracovala (vynechávala záznamy)
            For Each p In DphKV
                ' Groups are matched on percent, plnenie code and tariff code. Example: an advance
                ' group with Celkom 100 and a document group with Celkom 60 give Pomer 0.6;
                ' CelkomPdfPred keeps 100 and CelkomPDF becomes 60.
                Dim polVer = DphPDPV.Where(Function(d) d.DphPercento = p.DphPercento And d.DphPlnenie?.Kod = p.DphPlnenie?.Kod And d.ColnySadzobnik?.Kod = p.ColnySadzobnik?.Kod).FirstOrDefault
                If polVer IsNot Nothing Then
                    p.Zastupca = polVer.Zastupca
                    p.CelkomFA = polVer.CelkomFA
                    p.Pomer = If(p.CelkomPDF <> 0, p.CelkomFA / p.CelkomPDF, 0)
                    p.CelkomPdfPred = p.CelkomPDF
                    p.CelkomPDF = p.CelkomPDF * p.Pomer

                End If
            Next

            ' If no group has a nonzero ratio, there is nothing to deduct.
            Dim lVykazovat As Boolean = DphKV.Where(Function(pomDPH) pomDPH.Pomer <> 0).Any()
            If Not lVykazovat Then
                Exit Sub
            End If

            Dim lPV = If(Konstanty.InList(lDoklad.Tpoh, Konstanty.eTpohPrijataDPH), eDphPV.Daň_na_vstupe, eDphPV.Daň_na_výstupe)
            Dim lZastupcovia = From n In DphKV
                               Where n.Pomer > 0

            ' Payment ratio: the paid amount over the original advance totals of the matched
            ' groups, or 1 when those total 0. Paying 50 against 100 gives 0.5, and a ratio of 0
            ' ends the method here.
            Dim lSumCelkom As Decimal = lZastupcovia.Sum(Function(x) x.CelkomPdfPred)
            Dim lPomer As Decimal
            If lSumCelkom <> 0 Then
                lPomer = lPolozkaUhrady.Uhrada / lSumCelkom
            Else
                lPomer = 1
            End If

            If lPomer = 0 Then Exit Sub

            ' Continuing the example: CelkomFA 60 × 0.5 = 30, divided by CelkomPDF 60, gives 0.5.
            ' That is capped at 1 and negated to -0.5, so deductions come out negative and never
            ' exceed the advance.
            For Each p In DphKV
                If p.Pomer = 0 Then Continue For
                p.CelkomFA = p.CelkomFA * lPomer
                p.Pomer = If(p.CelkomPDF <> 0, p.CelkomFA / p.CelkomPDF, 0)
                p.Pomer = If(p.Pomer > 1, 1, p.Pomer) * -1

            Next

            For Each pomDPH In DphKV
                If pomDPH.Pomer = 0 Then
                    Continue For
                End If

                ' Each deduction line starts as a copy of the group's representative document
                ' line, is tied to the payment, is marked PDF and gets the chosen dates.
                newDph = PolozkyDPH.DajRecyklovanyAleboNovy(PolozkyDPH.Session.Dictionary.GetClassInfo(GetType(tDph)))
                newDph.ImportPropertyFrom(pomDPH.Zastupca, False)
                newDph.SaldoPol = lPolozkaUhrady
                newDph.CharakterPolozky = eCharakterPolozkyDph.PDF
                newDph.DatumVykaz = lDatumVykaz
                newDph.DatumDanPln = DatumDanPln
                newDph.DatumKV = lDatumKV

                ' Advance sums are multiplied by the negative ratio and rounded to cents;
                ' DphPredOdpoctom 20 at -0.5 gives -10.
                newDph.DphPredOdpoctom = Matematicke.Round2(pomDPH.DphPredOdpoctom * pomDPH.Pomer, 2)
                newDph.CelkomPredOdpoctom = Matematicke.Round2(pomDPH.CelkomPredOdpoctom * pomDPH.Pomer, 2)
                newDph.ZakladPredOdpoctom = Matematicke.Round2(pomDPH.ZakladPredOdpoctom * pomDPH.Pomer, 2)
                ' The test reads the DphVykazNezaokruhlena that the new line imported from its
                ' representative. When that is nonzero, the advance's unrounded sum is scaled;
                ' otherwise its rounded DphVykaz is.
                If newDph.DphVykazNezaokruhlena <> 0 Then
                    newDph.DphVykaz = Matematicke.Round2(pomDPH.DphVykazNezaokruhlena * pomDPH.Pomer, 2)
                Else
                    newDph.DphVykaz = Matematicke.Round2(pomDPH.DphVykaz * pomDPH.Pomer, 2)
                End If
                newDph.DphVykazKV = newDph.DphVykaz

                newDph.CelkomVykaz = Matematicke.Round2(pomDPH.CelkomVykaz * pomDPH.Pomer, 2)
                newDph.ZakladVykaz = newDph.CelkomVykaz - newDph.DphVykaz

                newDph.Celkom = 0
                newDph.Dph = 0
                newDph.Zaklad = 0
                newDph.CmCelkom = 0
                newDph.CmDph = 0
                newDph.CmZaklad = 0
                ' A tariff from another unit of work is fetched by Oid into the line's own unit of
                ' work, since an XPO reference has to point into the same session.
                If newDph.Uow Is pomDPH.ColnySadzobnik?.Uow Then
                    newDph.ColnySadzobnik = pomDPH.ColnySadzobnik
                Else
                    newDph.ColnySadzobnik = newDph.Uow.GetObjectByOid(Of tColnySadzobnik)(pomDPH.ColnySadzobnik)
                End If
                newDph.Vydaj_mj = 0
                newDph.Organizacia = lOrganizacia
                newDph.Dobropis = lDoklad.Dobropis
                ' For a credit note, the original invoice number is the advance's KV number when
                ' it has one, and its CisloFa otherwise.
                If lDoklad.Dobropis Then newDph.CisloPovodnejFA = If(lPDPVPolozky IsNot Nothing AndAlso lPDPVPolozky.CisloKV.IsNotEmpty, lPDPVPolozky?.CisloKV, lPDPVPolozky?.CisloFa.ToString())
                ' Assigning through the DokladFS setter also fills the new line's typed document
                ' field.
                DirectCast(newDph, tDph).DokladFS = lDoklad
                PolozkyDPH.Add(newDph)
                ' The KV number depends on the document kind: DajCisloKV for VE, CisloKV for PE. A
                ' PE line with plnenie PEU02 also takes DatumNadobudnutia from its document.
                If TypeOf lDoklad Is tDokladVE Then newDph.CisloKV = DirectCast(lDoklad, tDokladVE).DajCisloKV
                If TypeOf lDoklad Is tDokladPE Then
                    newDph.CisloKV = DirectCast(lDoklad, tDokladPE).CisloKV

                    If newDph.DphPlnenie?.Kod = "PEU02" AndAlso newDph.DokladBase IsNot Nothing AndAlso TypeOf newDph.DokladBase Is tDokladPE Then
                        newDph.DatumNadobudnutia = DirectCast(newDph.DokladBase, tDokladPE).DatumNadobudnutia
                    End If
                End If
                ' Units are distributed after the line is in the collection, because extra MJ
                ' lines may be added beside it.
                NastavMnozstvoOdpoctuPDF(PolozkyDPH, newDph, pomDPH)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Splits the advance's units by MJ code. Each group's Vydaj_mj sum is scaled by the ratio and
    ''' rounded, so 4 units at -0.5 give -2, and a zero result is skipped. The group whose MJ code
    ''' equals the deduction line's MJ writes onto that line. Every other MJ gets its own PDF line
    ''' with no amounts, which copies the identifying fields of the deduction line.
    ''' </summary>
    Private Shared Sub NastavMnozstvoOdpoctuPDF(PolozkyDPH As XPCollectionSun, polozkaOdpoctu As tDph, pomDph As ZastupcaSadzbyPlnenia)
        For Each pomSkupina In pomDph.PolozkyPDF.GroupBy(Function(d) d.MJ?.Kod)
            Dim lVydajMJ = Matematicke.Round2(pomSkupina.Sum(Function(d) d.Vydaj_mj) * pomDph.Pomer, 2)
            If lVydajMJ = 0 Then
                'polozky sa rozdeluju do viacerych podlas pomDph.Pomer ked pomer je vačší aj v prvom.
                'Ak sa môjež stať že sa zadelí record kde sa rozdelilo menej ako jeden kus tak ide o chybu 
                ' a týmto tú polozku vynechám.
                Continue For
            End If
            If pomSkupina.Key = polozkaOdpoctu.MJ?.Kod Then
                polozkaOdpoctu.Vydaj_mj = lVydajMJ
            Else
                Dim lMujMJ As tMJ = pomSkupina.First.MJ
                Dim DphPol As tDph
                DphPol = PolozkyDPH.DajRecyklovanyAleboNovy(PolozkyDPH.Session.Dictionary.GetClassInfo(GetType(tDph)))
                With DphPol
                    .DokladFS = polozkaOdpoctu.DokladFS
                    .SaldoPol = polozkaOdpoctu.SaldoPol
                    .CharakterPolozky = eCharakterPolozkyDph.PDF

                    .DphSadzba = polozkaOdpoctu.DphSadzba
                    .DphPlnenie = polozkaOdpoctu.DphPlnenie
                    .ColnySadzobnik = polozkaOdpoctu.ColnySadzobnik
                    ' MJ is fetched into the deduction line's unit of work when it belongs to
                    ' another one.
                    .MJ = If(lMujMJ?.Uow Is polozkaOdpoctu.Uow, lMujMJ, polozkaOdpoctu.Uow.GetObjectByOid(Of tMJ)(lMujMJ))
                    .Vydaj_mj = lVydajMJ

                    .DatumDanPln = polozkaOdpoctu.DatumDanPln
                    .DatumVykaz = polozkaOdpoctu.DatumVykaz
                    .DatumKV = polozkaOdpoctu.DatumKV
                    .DatumNadobudnutia = polozkaOdpoctu.DatumNadobudnutia
                    .Organizacia = polozkaOdpoctu.Organizacia
                    .ICDPH = polozkaOdpoctu.ICDPH
                    .CisloKV = polozkaOdpoctu.CisloKV
                    .Dobropis = polozkaOdpoctu.Dobropis
                    .CisloPovodnejFA = polozkaOdpoctu.CisloPovodnejFA
                    .Samozdanenie = polozkaOdpoctu.Samozdanenie
                    .Koeficient = polozkaOdpoctu.Koeficient
                    .ZjednodusenyDoklad = polozkaOdpoctu.ZjednodusenyDoklad
                    .ERP = polozkaOdpoctu.ERP

                End With
                PolozkyDPH.Add(DphPol)
            End If
        Next
    End Sub


    ''' <summary>
    ''' Advance side: the advance's lines grouped by plnenie, rate percent and tariff, with the
    ''' pre-deduction, Vykaz and unrounded sums, and CelkomPDF taken from Celkom. The group's lines
    ''' are kept in PolozkyPDF for the unit split. Pomer is not set here; it is filled only when a
    ''' document group matches.
    ''' </summary>
    Private Shared Function GetPreddavkoveDPH(lDokladPDF As tDokladPDF) As List(Of ZastupcaSadzbyPlnenia)
        'zoznam pravy stlpec
        'polozkyVydanychFaktur preddavkove DPH. Iba DPH a koeficient,percento,...,m.j.
        Dim lPreddavkoveDph =
            From z As tDphBase In lDokladPDF.DphPolozky
            Group z By z.DphPlnenie, z.DphSadzba.Percento, z.ColnySadzobnik
            Into Group
            Select New ZastupcaSadzbyPlnenia With {.DphPlnenie = DphPlnenie, .DphPercento = Percento,
                           .ColnySadzobnik = ColnySadzobnik,
                           .PolozkyPDF = Group.ToList,
                           .CelkomPredOdpoctom = Group.Sum(Function(x) x.CelkomPredOdpoctom),
                           .DphPredOdpoctom = Group.Sum(Function(x) x.DphPredOdpoctom),
                           .ZakladPredOdpoctom = Group.Sum(Function(x) x.ZakladPredOdpoctom),
                           .DphVykaz = Group.Sum(Function(x) x.DphVykaz),
                           .CelkomVykaz = Group.Sum(Function(x) x.CelkomVykaz),
                           .DphVykazNezaokruhlena = Group.Sum(Function(x) x.DphVykazNezaokruhlena),
                           .CelkomPDF = Group.Sum(Function(x) x.Celkom)}
        Return lPreddavkoveDph.ToList
    End Function

    ''' <summary>
    ''' Document side: the collection's lines without the PDF lines, so earlier deductions do not
    ''' feed back into the ratios. Each group keeps its first line as Zastupca and sums Celkom into
    ''' CelkomFA.
    ''' </summary>
    Private Shared Function GetDokladoveDPH(PolozkyDPH As XPCollectionSun) As List(Of ZastupcaSadzbyPlnenia)
        'zoznam lavy stlpec
        'polozky DPH dokladovej faktury
        Dim DphPDPV As List(Of ZastupcaSadzbyPlnenia) =
            (From z As tDphBase In PolozkyDPH
             Where z.CharakterPolozky <> eCharakterPolozkyDph.PDF
             Group z By z.DphPlnenie, z.DphSadzba.Percento, z.ColnySadzobnik
             Into Group
             Select New ZastupcaSadzbyPlnenia With {
                       .DphPlnenie = DphPlnenie,
                       .DphPercento = Percento,
                       .ColnySadzobnik = ColnySadzobnik,
                       .Zastupca = Group.FirstOrDefault,
                       .CelkomFA = Group.Sum(Function(x) x.Celkom)}).ToList

        Return DphPDPV
    End Function

    ''' <summary>
    ''' Splits a dph68 invoice's lines by its payments. Source lines are prepared and collected in
    ''' Uhrady, payments are walked in date order, and each payment's share goes to
    ''' PridajNovePolozkyDphZUhrad. Afterwards the old rounding mode may apply, the sources are
    ''' zeroed, and DorovnajCenty settles cent differences.
    ''' </summary>
    Public Shared Sub AktualizujDphPodlaUhrad(ByVal PolozkyDph As XPCollectionSun, ByVal PolozkyUhrad As XPCollectionSun(Of tSaldoPol))

        Dim Pomer As Decimal = 0
        Dim CelkomFaktura As Decimal = 0
        Dim Uhrady As New System.Collections.ArrayList
        Dim UhradaCelkom As Decimal = 0
        Dim UhradaNaRiadok As Decimal = 0

        ' The invoice total comes from the first line's document, so all lines are expected to
        ' share one document. NepustajPrepocetDphZUhrad is raised on that document and not reset
        ' in this method.
        If PolozkyDph.Count > 0 Then
            CelkomFaktura = DirectCast(PolozkyDph(0), tDphBase).DokladBase.Celkom
            DirectCast(PolozkyDph(0), tDphBase).DokladBase.NepustajPrepocetDphZUhrad = True
        End If

        For Each DphPol As tDphBase In PolozkyDph
            ' A DopisanaKorekcia line whose dates, Vykaz values and PredOdpoctom values are all
            ' empty while some document amount is set has its Pre69D snapshot restored. Every
            ' other line has its current values copied into Pre69D. Both kinds go into Uhrady, and
            ' this snapshot must exist before PridajNovePolozkyDphZUhrad reads DphPre69D and
            ' CelkomPre69D.
            If DphPol.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia AndAlso DphPol.DatumVykaz = Nothing AndAlso
           DphPol.DatumKV = Nothing AndAlso DphPol.ZakladVykaz = 0 AndAlso DphPol.DphVykaz = 0 AndAlso
           DphPol.CelkomVykaz = 0 AndAlso DphPol.ZakladPredOdpoctom = 0 AndAlso DphPol.DphPredOdpoctom = 0 AndAlso
           DphPol.CelkomPredOdpoctom = 0 AndAlso
           (Not (DphPol.Zaklad = 0 AndAlso
           DphPol.Dph = 0 AndAlso
           DphPol.Celkom = 0 AndAlso
           DphPol.CmZaklad = 0 AndAlso
           DphPol.CmDph = 0) OrElse
           DphPol.CmCelkom <> 0) Then

                DphPol.ZakladVykaz = DphPol.ZakladPre69D
                DphPol.DphVykaz = DphPol.DphPre69D
                DphPol.DphVykazKV = DphPol.DphPre69D
                DphPol.CelkomVykaz = DphPol.CelkomPre69D

                DphPol.ZakladPredOdpoctom = DphPol.ZakladPre69DPredOdpoctom
                DphPol.DphPredOdpoctom = DphPol.DphPre69DPredOdpoctom
                DphPol.CelkomPredOdpoctom = DphPol.CelkomPre69DPredOdpoctom

                Uhrady.Add(DphPol)
            Else
                DphPol.ZakladPre69D = DphPol.ZakladVykaz
                DphPol.DphPre69D = DphPol.DphVykaz
                DphPol.CelkomPre69D = DphPol.CelkomVykaz

                DphPol.ZakladPre69DPredOdpoctom = DphPol.ZakladPredOdpoctom
                DphPol.DphPre69DPredOdpoctom = DphPol.DphPredOdpoctom
                DphPol.CelkomPre69DPredOdpoctom = DphPol.CelkomPredOdpoctom

                Uhrady.Add(DphPol)
            End If
        Next

        ' Payments are taken by date, and the last one is capped so the total does not pass the
        ' invoice total. An invoice of 100 with payments of 60 and 70 uses 60 and then 40; once
        ' the running total of 130 exceeds 100, the loop stops. A negative invoice mirrors this:
        ' -100 with -60 and -70 uses -60 and -40.
        For Each PolUhr As tSaldoPol In (From n As tSaldoPol In PolozkyUhrad
                                         Order By n.Datum)
            If CelkomFaktura < 0 Then
                If UhradaCelkom < CelkomFaktura Then
                    Exit For
                End If

                If (UhradaCelkom + PolUhr.Uhrada) < CelkomFaktura Then
                    UhradaNaRiadok = CelkomFaktura - UhradaCelkom 'odratam uz uhradene
                Else
                    UhradaNaRiadok = PolUhr.Uhrada
                End If
            Else
                ' An invoice total of 0 produces no payment lines.
                If (UhradaCelkom > CelkomFaktura Or CelkomFaktura = 0) Then
                    Exit For
                End If

                'ak posledna uhrada prevysuje celkom dokladove dph
                If (UhradaCelkom + PolUhr.Uhrada) > CelkomFaktura Then
                    UhradaNaRiadok = CelkomFaktura - UhradaCelkom 'odratam uz uhradene
                Else
                    UhradaNaRiadok = PolUhr.Uhrada
                End If
            End If

            ' The running total adds the full payment, not the capped part, and that is what ends
            ' the loop on the next pass.
            UhradaCelkom += PolUhr.Uhrada

            ' Pomer is the capped share of the invoice, 40 / 100 = 0.4 for the second payment in
            ' the example.
            If CelkomFaktura <> 0 Then Pomer = UhradaNaRiadok / CelkomFaktura

            PridajNovePolozkyDphZUhrad(PolozkyDph, Pomer, Uhrady, UhradaNaRiadok, PolUhr)
        Next

        ' With StarySposobZaokruhlovaniaPreKoeficientDPH on, Dph68D lines pass their Vykaz values
        ' through the koeficient helpers, except the lines that settle a DopisanaKorekcia line.
        For Each DphPol As tDphBase In PolozkyDph
            If DphPol.CharakterPolozky = eCharakterPolozkyDph.Dph68D Then
                If DphPol.ZaznamVysporiadanyUhradou?.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia Then Continue For
                If DphPol.AplikaciaDataEcoSun.Nastavenia.Global.StarySposobZaokruhlovaniaPreKoeficientDPH Then
                    DphPol.DphVykaz = DajKoeficientHodnotu(DphPol.DphVykaz, DphPol.Uow, DphPol.Koeficient)
                    DphPol.DphVykazKV = DajKoeficientHodnotuKV(DphPol.DphVykazKV, DphPol.Uow, DphPol.Koeficient)
                    DphPol.ZakladVykaz = DajKoeficientHodnotu(DphPol.ZakladVykaz, DphPol.Uow, DphPol.Koeficient)
                End If
            End If
        Next

        ' Sources are zeroed only after every payment has been distributed, since each payment
        ' reads their remainders.
        For Each dpf As tDphBase In Uhrady
            NulujHodnotyPreVykaz(dpf, True)
        Next


        ' UhradaCelkom is the uncapped sum of all payments that were walked.
        DorovnajCenty(PolozkyDph, UhradaCelkom)
    End Sub

    ''' <summary>
    ''' Upravi hodnoty tak, aby sedel celkom dph z percent.
    ''' </summary>
    ''' <param name="lCelkomUhrady">suma za polozky, co zaplatil zakaznik - teda z toho sa pocita dph</param>
    Public Shared Sub DorovnajCenty(ByVal PolozkyDph As XPCollectionSun, lCelkomUhrady As Decimal)
        ' Sums the Vykaz values of all lines and, where they differ from the document totals,
        ' moves the gap onto one open Dph68D line. It stops as soon as a Základná line has Pre69D
        ' or Celkom values that differ from its pre-deduction values at two decimals, and such
        ' documents are left unadjusted.
        Dim celkom As Decimal = 0
        Dim zaklad As Decimal = 0
        Dim cel As Decimal = 0
        For Each DphPol As tDphBase In PolozkyDph
            If DphPol.CharakterPolozky = eCharakterPolozkyDph.Základná Then
                'ak posuvame hodnoty. Napr je to uz v Pc
                If Matematicke.Round2(DphPol.DphPre69D, 2) <> Matematicke.Round2(DphPol.DphPredOdpoctom, 2) _
                Or Matematicke.Round2(DphPol.ZakladPre69D, 2) <> Matematicke.Round2(DphPol.ZakladPredOdpoctom, 2) _
                Or Matematicke.Round2(DphPol.Celkom, 2) <> Matematicke.Round2(DphPol.CelkomPredOdpoctom, 2) Then
                    Exit Sub
                End If
            End If
            celkom += DphPol.DphVykaz
            zaklad += DphPol.ZakladVykaz
            cel += DphPol.CelkomVykaz
        Next


        Dim p68Dcelkom As Decimal = 0
        Dim p68Dzaklad As Decimal = 0
        Dim p68Dcelkom2 As Decimal = 0

        If PolozkyDph.Count > 0 Then
            p68Dcelkom = DirectCast(PolozkyDph(0), tDphBase).DokladBase.Celkom
            p68Dzaklad = DirectCast(PolozkyDph(0), tDphBase).DokladBase.Zaklad
            p68Dcelkom2 = DirectCast(PolozkyDph(0), tDphBase).DokladBase.Dph
        End If

        ' In VB And binds tighter than Or, so the test reads: paid at least the positive total, or
        ' paid below the negative total, which means fully paid. The base, Dph and Celkom gaps
        ' then go onto the line; a document Dph of 21 against a summed DphVykaz of 20.99 adds
        ' 0.01.
        If lCelkomUhrady >= p68Dcelkom And p68Dcelkom > 0 Or lCelkomUhrady < p68Dcelkom And p68Dcelkom < 0 Then
            If p68Dcelkom <> cel Or p68Dzaklad <> zaklad Or p68Dcelkom2 <> celkom Then
                ' The target is the first Dph68D line with no report or an unclosed one; with
                ' none, the method returns unchanged.
                Dim PreOdpocet68D As tDphBase = PolozkyDph.NajdiObjekt(CriteriaOperator.Parse("CharakterPolozky =? and (isnull(Vykaz) or Vykaz.Uzavrety=?)", eCharakterPolozkyDph.Dph68D, False))
                If PreOdpocet68D Is Nothing Then Exit Sub
                PreOdpocet68D.ZakladVykaz += p68Dzaklad - zaklad
                PreOdpocet68D.DphVykaz += p68Dcelkom2 - celkom
                PreOdpocet68D.DphVykazKV += p68Dcelkom2 - celkom

                PreOdpocet68D.CelkomVykaz += p68Dcelkom - cel
            End If
        Else
            ' When the document is only partly paid, only CelkomVykaz is aligned to the paid
            ' total: paid 50 with a summed CelkomVykaz of 49.98 adds 0.02.
            If lCelkomUhrady <> cel Then
                Dim PreOdpocet68D As tDphBase = PolozkyDph.NajdiObjekt(CriteriaOperator.Parse("CharakterPolozky =? and (isnull(Vykaz) or Vykaz.Uzavrety=?)", eCharakterPolozkyDph.Dph68D, False))
                If PreOdpocet68D Is Nothing Then Exit Sub
                PreOdpocet68D.CelkomVykaz += lCelkomUhrady - cel
            End If
        End If

    End Sub


    ''' <summary>
    ''' Clears a line's report values and dates, and with AjKratenie its pre-deduction values too.
    ''' The line is left alone when the document's movement type Kod is 130, the document is not
    ''' Dph68d and the plnenie code is not D02. A Nothing anywhere in the document chain makes that
    ''' test fail, so such lines are cleared.
    ''' </summary>
    Public Shared Sub NulujHodnotyPreVykaz(ByVal DphPol As tDphBase, AjKratenie As Boolean)
        If (DphPol?.DokladBase?.Typ?.TypPohybu?.Kod = 130) And
            Not DphPol?.DokladBase?.Dph68d AndAlso DphPol?.DphPlnenie?.Kod <> "D02" Then Exit Sub

        If AjKratenie Then
            DphPol.ZakladPredOdpoctom = 0
            DphPol.DphPredOdpoctom = 0
            DphPol.CelkomPredOdpoctom = 0
        End If

        DphPol.ZakladVykaz = 0
        DphPol.DphVykaz = 0
        DphPol.DphVykazKV = 0
        DphPol.CelkomVykaz = 0
        DphPol.DatumVykaz = Nothing
        DphPol.DatumKV = Nothing
    End Sub

    ''' <summary>
    ''' Posunie hodnoty, Ked ideme z DPH z PrijataFaktura/Pokladnica
    ''' </summary>
    Private Shared Sub VratPredKratenim(ByVal DphPol As tDphBase, lNekratit As Boolean)


        ' Pre-deduction values are always reset to the document values. With lNekratit True, the
        ' report values copy them too and replace what was computed before; with False, the
        ' computed report values stay.
        DphPol.ZakladPredOdpoctom = DphPol.Zaklad
        DphPol.DphPredOdpoctom = DphPol.Dph
        DphPol.CelkomPredOdpoctom = DphPol.Celkom

        If lNekratit Then
            DphPol.ZakladVykaz = DphPol.Zaklad
            DphPol.DphVykaz = DphPol.Dph
            DphPol.DphVykazKV = DphPol.Dph
            DphPol.CelkomVykaz = DphPol.Celkom
        End If
    End Sub
    ''' <summary>
    ''' Commodity mode needs the FenrevelModulyKomodity setting and a VAT ID on the document. Loans
    ''' are excluded when that module is on, and only the listed movement type ranges qualify.
    ''' </summary>
    Private Shared Function TestKomodity(Polozky As XPCollectionSun, lHranicaKomodity As Decimal) As Boolean
        Dim lOEA As Boolean = False


        If DirectCast(DirectCast(Polozky.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyKomodity Then
            ' The first item's document decides for the whole collection, and a missing ICDPH
            ' there gives False.
            If Not DataSpolFun.MaHodnotu(DirectCast(Polozky(0), tPol).DokladFenrevel.ICDPH) Then
                'ak nema ic dph tak nesmie to kraten na komodity... dal nepokracujeme, vyhodi sa false
                Return False
            End If

            Dim lTypPohybu As Integer = 0
            If DirectCast(Polozky(0), tPol).DokladFenrevel IsNot Nothing AndAlso DirectCast(Polozky(0), tPol).DokladFenrevel.Typ IsNot Nothing Then

                If DirectCast(Polozky(0), tPol).DokladFenrevel.Typ.TypPohybu IsNot Nothing Then lTypPohybu = DirectCast(Polozky(0), tPol).DokladFenrevel.Typ.TypPohybu.Kod

                If DirectCast(DirectCast(Polozky.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyZapozicky Then
                    If DirectCast(Polozky(0), tPol).DokladFenrevel.JeZapozicka Then Return False
                End If

            End If

            ' The type code stays 0 when the document or its type is missing, and 0 lies outside
            ' every range. The accepted codes are 200–214, 400–414, 500 and 350–364, so 214 passes
            ' and 215 does not.
            If (lTypPohybu >= 200 And lTypPohybu < 215) Or (lTypPohybu >= 400 And lTypPohybu < 415) Or lTypPohybu = 500 Or
                (lTypPohybu >= 350 And lTypPohybu < 365) Then
                Return True
            End If

        End If

        Return False
    End Function
    ''' <summary>
    ''' Adds the absolute net values of commodity items and returns True as soon as the sum reaches
    ''' lHranicaKomodity, so a credit item counts like a sale. With a limit of 5000, items of 3000
    ''' and -2500 reach 5500 and pass.
    ''' </summary>
    Private Shared Function PrekrocenaHranicaKomodity(Polozky As XPCollectionSun, lHranicaKomodity As Decimal) As Boolean
        Dim lcelkom As Decimal = 0
        For Each polDph As iPolDPH In Polozky
            Dim lVytvorit As Boolean = JeKomodita(polDph)
            If lVytvorit Then
                lcelkom += Math.Abs(polDph.CelkomPolBezDph)
                If lcelkom >= lHranicaKomodity Then Return True
            End If
        Next
        Return False
    End Function


    ''' <summary>
    ''' Returns False only when the document type sets NeuplatnovatRezimDphKomodita and the document
    ''' has a non-empty ICDPH; every other case allows the commodity setting.
    ''' </summary>
    Private Shared Function MozemAplikovatNastavenieKomodity(pol As iPolDPH) As Boolean
        Dim lOEB As tDoklad = pol.DokladFenrevel
        If lOEB.Typ.NeuplatnovatRezimDphKomodita And Not String.IsNullOrEmpty(lOEB.ICDPH) Then
            Return False
        Else
            Return True

        End If
    End Function
    ''' <summary>
    ''' Moves commodity items to a zero-percent rate that is valid on the tax date. Items that no
    ''' longer qualify but still carry that rate together with TuzSamozdanennie are moved back to
    ''' their stock card rate, and their prices are recalculated.
    ''' </summary>
    Private Shared Sub VytvorKomodity(Polozky As XPCollectionSun, DatumDanPln As Date)
        Dim lDphSadzba As tDphSadzba
        Dim lCenyZaok As eZaokruhlenie
        Dim lCenyZaokCM As eZaokruhlenie

        Dim uow = DirectCast(Polozky.Session, UnitOfWorkEcoSun)
        lCenyZaok = DirectCast(DirectCast(Polozky.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien
        lCenyZaokCM = DirectCast(DirectCast(Polozky.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhleniePredajnychCienCM

        DatumDanPln = NastavDatumPreKomodity(Polozky, DatumDanPln, uow)

        lDphSadzba = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"({NameOf(tDphSadzba.Percento)} = 0) And ({NameOf(tDphSadzba.PlatnostOd)} <= ?) And ({NameOf(tDphSadzba.PlatnostDo)} >= ?)", DatumDanPln, DatumDanPln))
        If lDphSadzba Is Nothing Then
            ' The fallback ignores validity dates; if no zero-percent rate exists at all, the
            ' search returns Nothing.
            lDphSadzba = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"({NameOf(tDphSadzba.Percento)} = 0) "))
        End If

        Dim lDokladFS As tDokladFS
        For Each pol As iPolDPH In Polozky
            Dim lVytvorit As Boolean = JeKomodita(pol)
            If lVytvorit AndAlso TypeOf pol Is tPolFS Then
                lDokladFS = DirectCast(pol, tPolFS).DokladFS
                ' tPolFS items whose document movement type is 102 or 202 and whose tax date falls
                ' in 2019 or later are excluded.
                If lDokladFS?.Typ?.TypPohybu IsNot Nothing AndAlso lDokladFS.Typ.TypPohybu.Kod.IsInList({102, 202}) Then
                    If lDokladFS.DatumDanPln.Year >= 2019 Then
                        lVytvorit = False
                    End If
                End If
            End If
            If lVytvorit And MozemAplikovatNastavenieKomodity(pol) Then
                ' AplikacnaLogikaVypnuta is raised around the rate, flag and plnenie assignments
                ' and lowered again before the prices are set, so only the price assignments run
                ' with the item's logic on.
                DirectCast(pol, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                pol.DphSadzba = lDphSadzba
                pol.TuzSamozdanennie = True
                pol.DphPlnenie = pol.DokladFenrevel.DajDphPlnenieVystup(pol)
                DirectCast(pol, XPObjectObneDor).AplikacnaLogikaVypnuta = False
                ' At a zero rate the gross price equals the net price, rounded with the sale-price
                ' rounding setting; the CM price uses its own setting.
                pol.CenaDph = Matematicke.Round2(pol.CenaBezDph, lCenyZaok)
                pol.CmCenaDph = Matematicke.Round2(pol.CmCenaBezDph, lCenyZaokCM)

            Else
                ' Identity test against the zero rate found above: only items carrying that very
                ' rate with the flag set are reverted.
                If pol.DphSadzba Is lDphSadzba And pol.TuzSamozdanennie Then
                    DirectCast(pol, XPObjectObneDor).AplikacnaLogikaVypnuta = True

                    Dim lNaskladme = pol.SkladKarta.DajDphSadzba()
                    Dim lPol = TryCast(pol, tPol)
                    ' NastavDphPodlaTypu gets the first chance; when it returns False, or the item
                    ' is not a tPol, the stock card rate is assigned.
                    If lPol Is Nothing OrElse (Not lPol.NastavDphPodlaTypu(lNaskladme)) Then
                        pol.DphSadzba = lNaskladme
                    End If

                    pol.TuzSamozdanennie = False
                    pol.DphPlnenie = pol.DokladFenrevel.DajDphPlnenieVystup(pol)
                    DirectCast(pol, XPObjectObneDor).AplikacnaLogikaVypnuta = False

                    ' Prices are recalculated by PrepoctyOasis with the restored rate after the
                    ' logic is back on.
                    PrepoctyOasis.VypocitajCenyZdola(pol.CenaBezDph, pol.CenaDph, pol.DphSadzba, eCharakterCeny.Veľkoobchodná, lCenyZaok, False)
                    PrepoctyOasis.VypocitajCenyZdola(pol.CmCenaBezDph, pol.CmCenaDph, pol.DphSadzba, eCharakterCeny.Veľkoobchodná, lCenyZaok, False)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Tax date fallback: an empty date takes the OPF document's date when the first item is a
    ''' tPolOPF. If it is still empty and SQLEngineType is 2, MsSqlMinDate is used.
    ''' </summary>
    Private Shared Function NastavDatumPreKomodity(Polozky As XPCollectionSun, DatumDanPln As Date, uow As UnitOfWorkEcoSun) As Date
        Dim lDoklOPF As tDokladOPF

        If Polozky.Count > 0 Then
            If TypeOf Polozky(0) Is tPolOPF Then
                lDoklOPF = DirectCast(Polozky(0), tPolOPF).DokladOPF
                If DatumDanPln = Nothing Then
                    DatumDanPln = lDoklOPF.Datum
                End If
            End If
        End If

        If DatumDanPln = Nothing Then
            If uow.SQLEngineType = 2 Then
                DatumDanPln = ObneDor.Fw.Data.Konstanty.MsSqlMinDate
            End If
        End If

        Return DatumDanPln
    End Function


    ''' <summary>
    ''' A tPolFS with its own tariff is judged by that tariff alone. Any other item counts when its
    ''' stock card's catalogue tariff, its tPolPDF tariff, or, without a stock card, its catalogue's
    ''' tariff is marked Komodita.
    ''' </summary>
    Private Shared Function JeKomodita(Pol As iPolDPH) As Boolean
        Dim lVytvorit = False
        If TypeOf Pol Is tPolFS AndAlso DirectCast(Pol, tPolFS).ColnySadzobnikPolozky IsNot Nothing Then
            If DirectCast(Pol, tPolFS).ColnySadzobnikPolozky.Komodita Then
                lVytvorit = True
            End If
        Else
            If Pol.SkladKarta?.Katalog?.ColnySadzobnik?.Komodita OrElse (TypeOf Pol Is tPolPDF AndAlso DirectCast(Pol, tPolPDF).ColnySadzobnik?.Komodita) OrElse (TypeOf Pol Is tPolFS AndAlso (CType(Pol, tPolFS)).ColnySadzobnikPolozky?.Komodita) Then
                lVytvorit = True

            End If

            If Pol.SkladKarta Is Nothing AndAlso Pol.Katalog IsNot Nothing Then
                If Pol.Katalog.ColnySadzobnik?.Komodita Then
                    lVytvorit = True
                End If
            End If
        End If

        Return lVytvorit
    End Function

    ''' <summary>
    ''' Undoes commodity handling on each item that is a commodity or carries TuzSamozdanennie: the
    ''' rate comes back, the flag is cleared, the plnenie is picked again and the prices are
    ''' recalculated. The method exits early when the first item has no document, or when its
    ''' movement type satisfies JePrenosDanovejPovinnosti, MozeBytPrenosDanovejPovinnosti or
    ''' JeOneStopShop; the double negation reduces to that Or of the three.
    ''' </summary>
    Private Shared Sub VratKomodity(Polozky As XPCollectionSun, DatumDanPln As Date, DphVypocet As eDphVypocet)
        Dim lCenyZaok As eZaokruhlenie

        Dim uow = DirectCast(Polozky.Session, UnitOfWorkEcoSun)
        lCenyZaok = DirectCast(DirectCast(Polozky.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien

        Dim lPrvaPol As tPol
        Dim lTypPohybu As Integer
        If Polozky.Count > 0 Then
            lPrvaPol = DirectCast(Polozky(0), tPol)
            If lPrvaPol.DokladFenrevel Is Nothing Then Exit Sub
            lTypPohybu = lPrvaPol.DokladFenrevel.Typ.TypPohybu.Kod

            If Not (Not tDoklad.JePrenosDanovejPovinnosti(lTypPohybu) AndAlso Not tDoklad.MozeBytPrenosDanovejPovinnosti(lTypPohybu)) OrElse tDoklad.JeOneStopShop(lTypPohybu) Then
                Exit Sub
            End If
        End If

        Dim lCharakter = eCharakterCeny.Veľkoobchodná
        For Each pol As iPolDPH In Polozky
            Dim lVytvorit As Boolean = JeKomodita(pol)
            If lVytvorit Or pol.TuzSamozdanennie Then
                DirectCast(pol, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                Dim lNakupDobropis As Boolean = (TypeOf pol Is tPol AndAlso DirectCast(pol, tPol).DokladFenrevel.Dobropis)

                'ak sa 7 tam nenecha tak ji to vymazalo uplne
                Dim isUzavieka As Boolean = (TypeOf pol Is tPolFS AndAlso DirectCast(pol, tPolFS).DokladFS.JeUzavierka AndAlso
                    DirectCast(pol, tPolFS).CharakterPolozky = eCharakterPolozky.VratenieTovaruShop)
                ' Purchase credit notes and closing-return items keep their current rate; only the
                ' flag, the plnenie and the prices change for them.
                Dim lbLen7 = lNakupDobropis OrElse isUzavieka

                If Not lbLen7 Then
                    ' Opening-balance OPF items keep their rate, other stock items take the stock
                    ' card's rate, and items without a stock card take the catalogue's rate.
                    If pol.SkladKarta IsNot Nothing Then
                        'aby nezmenil PO podla Naskladnenia. Napr vracanie koeficientu v PO. Ak by mal predtym DPH 19 teraz ho zmeni podlan toho,
                        'ako je nakupena karta na sklade
                        If Not TypeOf pol Is tPolOPF OrElse Not DirectCast(pol, tPolOPF).DokladOPF.PociatocnyStav Then
                            pol.DphSadzba = pol.SkladKarta.DajDphSadzba()
                        End If
                    Else
                        If pol.Katalog IsNot Nothing Then pol.DphSadzba = pol.Katalog.DphSadzba
                    End If
                End If
                ' Every reverted item has TuzSamozdanennie cleared and its plnenie picked again by
                ' its document.
                pol.TuzSamozdanennie = False
                pol.DphPlnenie = pol.DokladFenrevel.DajDphPlnenieVystup(pol)
                DirectCast(pol, XPObjectObneDor).AplikacnaLogikaVypnuta = False
                PrepoctyOasis.VypocitajCenyZdola(pol.CenaBezDph, pol.CenaDph, pol.DphSadzba, lCharakter, lCenyZaok, False)
                PrepoctyOasis.VypocitajCenyZdola(pol.CmCenaBezDph, pol.CmCenaDph, pol.DphSadzba, lCharakter, lCenyZaok, False)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Posunie hodnoty, Ked ideme z DPH z PrijataFaktura/Pokladnica
    ''' </summary>
    ''' <param name="Polozky">Polozky PrijataFaktura/Pokladnica/or DennikDoklad(Inak ak ich nie je).</param>
    ''' <param name="TpohDPH">True ak ide o Dodavatelske DPH.</param>
    Private Shared Sub AktualizujDphPolozky(ByVal PolozkyDPH As XPCollectionSun, ByVal Polozky As XPCollectionSun, ByVal TpohDPH As Boolean, ByVal DphVypocet As eDphVypocet, ByVal DatumDanPln As Date, ByVal DatumVykaz As Date, ByVal DatumKV As Date, ByVal Kurz As Decimal, ByVal lKurzPreDPh As Decimal, ByVal Dobropis As Boolean, ByRef JeKorekcia As Boolean, JeFa As Boolean, ByVal Pomer As Decimal, ByVal lOrganizacia As tOrganizacia, lZjednodusenyDoklad As Boolean, lTypDokladu As tDokladTyp, lSomPDF As Boolean, lCisloKV As String, lERP As Boolean)
        ' Per-item pass behind AktualizujDphPolozky. Each item's amounts, scaled by Pomer, are
        ' added to the line that NajdiDphPolozku returns. The line's Dph is then recomputed from
        ' the accumulated sum, so rounding happens once per line rather than once per item.
        If Pomer = 0 Then Pomer = 1 'Pre import XML netreba multiply  SysPar.Pomer = 0

        'zmenil som podmienku kvoli staremu raciu prdby dph. Ak raz pojdeme na rychlejsi variant vrati to povodne.
        PolozkyDPH.Recykluj(CriteriaOperator.Parse("CharakterPolozky <> ? and CharakterPolozky <> ?", eCharakterPolozkyDph.DopisanaKorekcia, eCharakterPolozkyDph.KorekciaVFP))
        Dim lseit As tDphBase
        Dim lseit_Samozdanenie As tDphBase
        Dim RemZaklad As Decimal = 0
        Dim RemDph As Decimal = 0
        Dim lRemZakladPreKrateny As Decimal = 0

        Dim lSamozdanenieZaklad As Decimal = 0
        Dim lSamozdanenieDph As Decimal = 0
        Dim lDokladZaklad As Decimal = 0
        Dim lDokladDph As Decimal = 0
        Dim lCmDokladDph As Decimal = 0

        Dim lVypocitatKomodity As Boolean = False
        Dim lHranicaKomodity As Decimal = DirectCast(DirectCast(Polozky.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.HranicaKomodity

        ' Commodity handling applies only when the first item is a tPol whose document type lacks
        ' par25ods6 and whose document is a sale or a PDFV. Past the limit, the items switch to
        ' the zero rate and lines are keyed by tariff; otherwise any earlier switch is undone.
        If Polozky.Count > 0 AndAlso TypeOf Polozky(0) Is tPol AndAlso Not CType(Polozky(0), tPol).DokladFenrevel.Typ.par25ods6 AndAlso
            (CType(Polozky(0), tPol).DokladFenrevel.TpohPredaj OrElse TypeOf CType(Polozky(0), tPol).DokladFenrevel Is tDokladPDFV) Then

            If TestKomodity(Polozky, lHranicaKomodity) Then
                If PrekrocenaHranicaKomodity(Polozky, lHranicaKomodity) Then
                    VytvorKomodity(Polozky, DatumDanPln)
                    lVypocitatKomodity = True
                Else
                    VratKomodity(Polozky, DatumDanPln, DphVypocet)

                End If
            Else
                VratKomodity(Polozky, DatumDanPln, DphVypocet)
            End If
        End If

        ' Items without a rate, Vyradena items and tPolCPCD items marked NezapocitavatDoSumaru add
        ' nothing.
        For Each polDph As iPolDPH In Polozky

            If polDph.DphSadzba Is Nothing Then Continue For
            'asi tu nacitanie nie je vhodne lebo pokial tpol je aj uzavretym dokladom
            If polDph.Vyradena Then Continue For
            If TypeOf polDph Is tPolCPCD Then
                If DirectCast(polDph, tPol).NezapocitavatDoSumaru Then Continue For
            End If

            ' Cash-journal rows overwrite lERP, lZjednodusenyDoklad and lCisloKV, and the new
            ' values stay in effect for the items that follow.
            If TypeOf polDph Is tPenaznyDennikDPH Then
                lERP = DirectCast(polDph, tPenaznyDennikDPH).Dennik.ERP
                lZjednodusenyDoklad = DirectCast(polDph, tPenaznyDennikDPH).Dennik.ZjednodusenyDoklad
                lCisloKV = DirectCast(polDph, tPenaznyDennikDPH).Dennik.CisloKV
            End If

            ' A KorekciaShop item sets the ByRef JeKorekcia and marks its document as holding a
            ' correction item.
            If polDph.CharakterPolozky = eCharakterPolozky.KorekciaShop Then
                JeKorekcia = True
                If TypeOf (polDph) Is tPol Then
                    DirectCast(polDph, tPol).DokladFenrevel.JeKorekcnaPolozka = True
                End If


            End If
            ' The main line lookup is never self-assessed and never excise.
            If TypeOf polDph Is tPenaznyDennikDPH Then
                lseit = NajdiDphPolozku(polDph, PolozkyDPH, TpohDPH, DphVypocet, False, Dobropis, lVypocitatKomodity, lOrganizacia, lZjednodusenyDoklad, lTypDokladu, lSomPDF, lCisloKV, lERP, False)
            Else
                lseit = NajdiDphPolozku(polDph, PolozkyDPH, TpohDPH, DphVypocet, False, Dobropis, lVypocitatKomodity, lOrganizacia, lZjednodusenyDoklad, lTypDokladu, lSomPDF, lCisloKV, lERP, False)
            End If

            If lseit IsNot Nothing Then
                ' Dobropis, tax date, document kind, ICDPH and NezdanitelnaOsoba are filled before
                ' any amounts are added; a PE line with plnenie PEU02 also takes
                ' DatumNadobudnutia.
                NastavZakladneUdajeDPH(polDph, lseit, DatumDanPln, Dobropis, lOrganizacia)

                If lseit.DphPlnenie?.Kod = "PEU02" AndAlso lseit.DokladBase IsNot Nothing AndAlso TypeOf lseit.DokladBase Is tDokladPE Then

                    lseit.DatumNadobudnutia = DirectCast(lseit.DokladBase, tDokladPE).DatumNadobudnutia
                End If


                ' Item amounts are scaled by Pomer. When the document rate differs from the DPH
                ' rate, the base is recalculated from the foreign amount with lKurzPreDPh.
                RemZaklad = polDph.DajCiastkuPreDPH(DphVypocet) * Pomer
                RemDph = polDph.DajCiastkuCmPreDPH(DphVypocet) * Pomer
                If Kurz <> lKurzPreDPh Then
                    RemZaklad = PrepoctyOasis.DajCenuZoZahranicnej(RemDph, lKurzPreDPh)
                End If
                Dim lDphPercento As Decimal = polDph.DphSadzba.Percento
                Dim lUmoznitKratenie As Boolean = True
                ' Without calculation only the bases and totals grow, and Dph is left untouched.
                If DphVypocet = eDphVypocet.Nepočítať Then
                    lseit.Zaklad += RemZaklad
                    lseit.Celkom += RemZaklad
                    lseit.CmZaklad += RemDph
                    lseit.CmCelkom += RemDph
                Else
                    ' ZachovanieCien keeps the item's own net and gross amounts, and Dph is their
                    ' difference on the accumulated line. The pre-deduction and report values are
                    ' then derived from the base, without rounding.
                    If DphVypocet = eDphVypocet.ZachovanieCien Then
                        If TypeOf polDph Is tPenaznyDennikDPH Then
                            lseit.DatumVykaz = polDph.DatumDanPln
                            lseit.DatumKV = polDph.DatumDanPln
                        Else
                            lseit.DatumVykaz = DatumVykaz
                            lseit.DatumKV = DatumKV
                        End If


                        lseit.Zaklad += polDph.CelkomPolBezDph
                        lseit.Celkom += polDph.CelkomPolDph
                        lseit.Dph = lseit.Celkom - lseit.Zaklad

                        lseit.CmZaklad += polDph.CmCelkomPolBezDph
                        lseit.CmCelkom += polDph.CmCelkomPolDph
                        lseit.CmDph = lseit.CmCelkom - lseit.CmZaklad
                        If lKurzPreDPh <> Kurz Then
                            lRemZakladPreKrateny = PrepoctyOasis.DajCenuZoZahranicnej(RemDph, lKurzPreDPh)
                            lUmoznitKratenie = False
                        Else
                            lRemZakladPreKrateny = RemZaklad
                        End If

                        ' The pre-deduction base accumulates the item base, or its recalculated
                        ' amount when rates differ; VratPredKratenim below resets these values to
                        ' the document values.
                        lseit.ZakladPredOdpoctom += lRemZakladPreKrateny
                        lseit.DphPredOdpoctom = DatoveFunkcieEcosun.DajDphZoZakladu(lseit.ZakladPredOdpoctom, lDphPercento, eZaokruhlenie.bez)
                        lseit.CelkomPredOdpoctom = lseit.ZakladPredOdpoctom + lseit.DphPredOdpoctom

                        ' PomernyOdpocet lowers the reported base by its percentage, rounded to
                        ' cents. The reported Dph becomes the rounded Dph times (1 - p/100): Dph
                        ' 20 at 40 gives 12, and ZakladVykaz is what CelkomVykaz leaves after it.
                        If polDph.PomernyOdpocet <> 0 Then
                            lRemZakladPreKrateny = Math.Round(lRemZakladPreKrateny - (lRemZakladPreKrateny / 100 * polDph.PomernyOdpocet), 2)
                            lUmoznitKratenie = False
                        End If
                        lseit.ZakladVykaz += lRemZakladPreKrateny
                        lseit.DphVykaz = DatoveFunkcieEcosun.DajDphZoZakladu(lseit.ZakladVykaz, lDphPercento, eZaokruhlenie.bez)
                        lseit.CelkomVykaz = lseit.ZakladVykaz + lseit.DphVykaz

                        If polDph.PomernyOdpocet <> 0 Then
                            lseit.DphVykaz = Math.Round(lseit.Dph, 2) * (1 - polDph.PomernyOdpocet / 100)
                            lseit.ZakladVykaz = lseit.CelkomVykaz - lseit.DphVykaz
                        End If
                        lseit.DphVykazKV = lseit.DphVykaz
                        ' lUmoznitKratenie is still True only when the rates are equal and there
                        ' is no PomernyOdpocet; in that case VratPredKratenim replaces the report
                        ' values with the document values.
                        VratPredKratenim(lseit, lUmoznitKratenie)

                    Else
                        ' Base-driven mode, also used for self-assessed purchase or PDFD items
                        ' whatever the mode: the item amount is a net base, and Dph is derived
                        ' from the accumulated base.
                        If DphVypocet = eDphVypocet.Zdola OrElse (polDph.TuzSamozdanennie And (polDph.DokladFenrevel IsNot Nothing AndAlso (polDph.DokladFenrevel.TpohNakup Or TypeOf polDph.DokladFenrevel Is tDokladPDFD))) Then
                            If TypeOf polDph Is tPenaznyDennikDPH Then
                                lseit.DatumVykaz = polDph.DatumDanPln
                                lseit.DatumKV = polDph.DatumDanPln
                            Else
                                lseit.DatumVykaz = DatumVykaz
                                lseit.DatumKV = DatumKV
                            End If
                            lseit.Zaklad += RemZaklad
                            ' Dph is recomputed from the whole accumulated Zaklad each time, so an
                            ' item of 10 joining a line with a base of 90 yields the Dph of 100,
                            ' not a sum of per-item values.
                            lseit.Dph = DatoveFunkcieEcosun.DajDphZoZakladu(lseit.Zaklad, lDphPercento, eZaokruhlenie.bez)
                            lseit.Celkom = lseit.Zaklad + lseit.Dph
                            lseit.CmZaklad += RemDph
                            lseit.CmDph = DatoveFunkcieEcosun.DajDphZoZakladu(lseit.CmZaklad, lDphPercento, eZaokruhlenie.bez)
                            lseit.CmCelkom = lseit.CmZaklad + lseit.CmDph
                            If lKurzPreDPh <> Kurz Then
                                lRemZakladPreKrateny = PrepoctyOasis.DajCenuZoZahranicnej(RemDph, lKurzPreDPh)
                                lUmoznitKratenie = False
                            Else
                                lRemZakladPreKrateny = RemZaklad
                            End If
                            'pri bežnom dph sa realizuje kratenie cez uhrady,kde je pomernyOdpocet ratanyv 
                            lseit.ZakladPredOdpoctom += lRemZakladPreKrateny
                            lseit.DphPredOdpoctom = DatoveFunkcieEcosun.DajDphZoZakladu(lseit.ZakladPredOdpoctom, lDphPercento, eZaokruhlenie.bez)
                            lseit.CelkomPredOdpoctom = lseit.ZakladPredOdpoctom + lseit.DphPredOdpoctom

                            If polDph.PomernyOdpocet <> 0 Then

                                lRemZakladPreKrateny = lRemZakladPreKrateny - (lRemZakladPreKrateny / 100 * polDph.PomernyOdpocet)
                                lUmoznitKratenie = False
                            End If
                            lseit.ZakladVykaz += lRemZakladPreKrateny
                            lseit.DphVykaz = DatoveFunkcieEcosun.DajDphZoZakladu(lseit.ZakladVykaz, lDphPercento, eZaokruhlenie.bez)
                            lseit.CelkomVykaz = lseit.ZakladVykaz + lseit.DphVykaz
                            If polDph.PomernyOdpocet <> 0 Then
                                lseit.DphVykaz = Math.Round(lseit.Dph, 2) * (1 - polDph.PomernyOdpocet / 100)
                                lseit.ZakladVykaz = lseit.CelkomVykaz - lseit.DphVykaz
                            End If


                            lseit.DphVykazKV = lseit.DphVykaz
                            VratPredKratenim(lseit, lUmoznitKratenie)
                        ElseIf DphVypocet = eDphVypocet.Zhora Or DphVypocet = eDphVypocet.ZdolaAjZhora Then
                            If TypeOf polDph Is tPenaznyDennikDPH Then
                                lseit.DatumVykaz = polDph.DatumDanPln
                                lseit.DatumKV = polDph.DatumDanPln
                            Else
                                lseit.DatumVykaz = DatumVykaz
                                lseit.DatumKV = DatumKV
                            End If
                            lseit.Celkom += RemZaklad
                            lseit.Dph = DatoveFunkcieEcosun.DajDphZCelku(lseit.Celkom, lDphPercento, eZaokruhlenie.bez)
                            lseit.Zaklad = lseit.Celkom - lseit.Dph
                            lseit.CmCelkom += RemDph
                            lseit.CmDph = DatoveFunkcieEcosun.DajDphZCelku(lseit.CmCelkom, lDphPercento, eZaokruhlenie.bez)
                            lseit.CmZaklad = lseit.CmCelkom - lseit.CmDph
                            If lKurzPreDPh <> Kurz Then
                                lRemZakladPreKrateny = PrepoctyOasis.DajCenuZoZahranicnej(RemDph, lKurzPreDPh)
                                lUmoznitKratenie = False
                            Else
                                lRemZakladPreKrateny = RemZaklad
                            End If
                            ' Here the pre-deduction total accumulates rather than the base, in
                            ' line with the gross-driven mode.
                            lseit.CelkomPredOdpoctom += lRemZakladPreKrateny
                            'pri bežnom dph sa realizuje kratenie cez uhrady,kde je pomernyOdpocet ratanyv 
                            lseit.DphPredOdpoctom = DatoveFunkcieEcosun.DajDphZCelku(lseit.CelkomPredOdpoctom, lDphPercento, eZaokruhlenie.bez)
                            lseit.ZakladPredOdpoctom = lseit.CelkomPredOdpoctom - lseit.DphPredOdpoctom

                            If polDph.PomernyOdpocet <> 0 Then
                                lRemZakladPreKrateny = lRemZakladPreKrateny - (lRemZakladPreKrateny / 100 * polDph.PomernyOdpocet)
                                lUmoznitKratenie = False
                            End If
                            lseit.CelkomVykaz += lRemZakladPreKrateny

                            If polDph.PomernyOdpocet <> 0 Then
                                ' In the PomernyOdpocet case Dph is rounded away from zero before
                                ' it is scaled; without PomernyOdpocet, the report Dph is taken
                                ' out of CelkomVykaz.
                                lseit.DphVykaz = Math.Round(lseit.Dph, 2, MidpointRounding.AwayFromZero) * (1 - polDph.PomernyOdpocet / 100)
                            Else
                                lseit.DphVykaz = DatoveFunkcieEcosun.DajDphZCelku(lseit.CelkomVykaz, lDphPercento, eZaokruhlenie.bez)
                            End If
                            lseit.ZakladVykaz = lseit.CelkomVykaz - lseit.DphVykaz
                            lseit.DphVykazKV = lseit.DphVykaz
                            VratPredKratenim(lseit, lUmoznitKratenie)
                        End If
                    End If
                End If

                If DphVypocet <> eDphVypocet.Nepočítať Then
                    If polDph.DphPlnenie IsNot Nothing Then
                        ' Self-assessed items get a counterpart line. Matching lines are totalled
                        ' first, and the counterpart itself stays out of those totals because it
                        ' has Samozdanenie set.
                        If polDph.DphPlnenie.JeSamozdanenie And polDph.DphPlnenie.Samozdanenie IsNot Nothing Then

                            DajHodnotyDphSamozdanenie(PolozkyDPH, polDph, lSamozdanenieZaklad, lSamozdanenieDph, lDokladZaklad, lDokladDph, lCmDokladDph, polDph.DphPlnenie.Samozdanenie)
                            lseit_Samozdanenie = NajdiDphPolozku(polDph, PolozkyDPH, TpohDPH, DphVypocet, True, Dobropis, lVypocitatKomodity, lOrganizacia, lZjednodusenyDoklad, lTypDokladu, lSomPDF, lCisloKV, lERP, False)

                            If lseit_Samozdanenie IsNot Nothing Then
                                ' Document amounts are the negated totals so that they offset the
                                ' original lines: lDokladDph 21 gives Dph -21 and Celkom -21.
                                ' Report values carry the pre-deduction totals unchanged, and no
                                ' deduction settings apply.
                                lseit_Samozdanenie.Dph = lDokladDph * -1
                                lseit_Samozdanenie.DphVykaz = lSamozdanenieDph
                                lseit_Samozdanenie.DphVykazKV = lSamozdanenieDph
                                lseit_Samozdanenie.Celkom = lDokladDph * -1
                                lseit_Samozdanenie.ZakladVykaz = lSamozdanenieZaklad
                                lseit_Samozdanenie.CelkomVykaz = lSamozdanenieDph + lSamozdanenieZaklad

                                lseit_Samozdanenie.CmDph = lCmDokladDph * -1
                                lseit_Samozdanenie.CmCelkom = lCmDokladDph * -1

                                lseit_Samozdanenie.CelkomPredOdpoctom = lseit_Samozdanenie.CelkomVykaz
                                lseit_Samozdanenie.DphPredOdpoctom = lseit_Samozdanenie.DphVykaz
                                lseit_Samozdanenie.ZakladPredOdpoctom = lseit_Samozdanenie.ZakladVykaz
                                lseit_Samozdanenie.PomernyOdpocet = 0
                                lseit_Samozdanenie.Koeficient = False
                                If lseit_Samozdanenie.CharakterPolozky = eCharakterPolozkyDph.VratenieTovaruShop Then
                                    lseit_Samozdanenie.Dobropis = True
                                Else
                                    lseit_Samozdanenie.Dobropis = Dobropis
                                End If

                                If lseit_Samozdanenie.DphPlnenie?.Kod = "PEU02" AndAlso lseit_Samozdanenie.DokladBase IsNot Nothing AndAlso TypeOf lseit_Samozdanenie.DokladBase Is tDokladPE Then

                                    lseit_Samozdanenie.DatumNadobudnutia = DirectCast(lseit_Samozdanenie.DokladBase, tDokladPE).DatumNadobudnutia
                                End If


                                lseit_Samozdanenie.DatumDanPln = DatumDanPln
                                lseit_Samozdanenie.DatumVykaz = DatumVykaz
                                lseit_Samozdanenie.DatumKV = DatumKV

                                ' NevykazovatNaDoklade can return Nothing, which If treats as
                                ' False, so a counterpart on an invoice without a type keeps its
                                ' values.
                                If NevykazovatNaDoklade(JeFa, lTypDokladu) Then
                                    NulujHodnotyPreVykaz(lseit_Samozdanenie, True)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Excise lines are built for tPolFS items in calculated modes.
            If DphVypocet <> eDphVypocet.Nepočítať Then
                If polDph.DphPlnenie IsNot Nothing Then
                    If TypeOf polDph Is tPolFS Then
                        Dim NextPol As tPolFS = DirectCast(polDph, tPolFS)
                        AktualizujDphSpotrebnaDan(PolozkyDPH, TpohDPH, DphVypocet, DatumDanPln, DatumVykaz, DatumKV, Kurz, lKurzPreDPh, Dobropis, JeFa, lOrganizacia, lZjednodusenyDoklad, lTypDokladu, lSomPDF, lCisloKV, lERP, lRemZakladPreKrateny, lVypocitatKomodity, polDph, NextPol)
                    End If
                End If
            End If


            ' Non-invoice documents always zero the line's report values, and invoices do so only
            ' when their type has DphVykazovat off.
            If NevykazovatNaDoklade(JeFa, lTypDokladu) Then
                NulujHodnotyPreVykaz(lseit, True)
            End If

            ' Invoices add the JCD line for D02 items.
            If JeFa Then
                ZapisPolozkuJCDDph(polDph, PolozkyDPH, lOrganizacia, DatumDanPln)
            End If
            ' The old rounding mode passes all four report values of the accumulated line through
            ' the koeficient helpers after each item.
            If lseit.AplikaciaDataEcoSun.Nastavenia.Global.StarySposobZaokruhlovaniaPreKoeficientDPH Then
                lseit.DphVykaz = DajKoeficientHodnotu(lseit.DphVykaz, lseit.Uow, lseit.Koeficient)
                lseit.DphVykazKV = DajKoeficientHodnotuKV(lseit.DphVykazKV, lseit.Uow, lseit.Koeficient)
                lseit.ZakladVykaz = DajKoeficientHodnotu(lseit.ZakladVykaz, lseit.Uow, lseit.Koeficient)
                lseit.CelkomVykaz = DajKoeficientHodnotu(lseit.CelkomVykaz, lseit.Uow, lseit.Koeficient)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Excise part of a tPolFS item, built only for document movement type 115 and a nonzero ON2.
    ''' ON2 is added as the base of a separate line keyed with SpotrebnaDan and is processed like
    ''' the base-driven mode. lPomocnaVykaz is ByVal, so changes made here stay local.
    ''' </summary>
    Private Shared Sub AktualizujDphSpotrebnaDan(ByVal PolozkyDPH As XPCollectionSun, ByVal TpohDPH As Boolean, ByVal DphVypocet As eDphVypocet, ByVal DatumDanPln As Date, ByVal DatumVykaz As Date, ByVal DatumKV As Date, ByVal Kurz As Decimal, ByVal lKurzPreDPh As Decimal, ByVal Dobropis As Boolean, JeFa As Boolean, ByVal lOrganizacia As tOrganizacia, lZjednodusenyDoklad As Boolean, lTypDokladu As tDokladTyp, lSomPDF As Boolean, lCisloKV As String, lERP As Boolean, ByVal lPomocnaVykaz As Decimal, ByVal VypocetKomodity As Boolean, Pol As iPolDPH, ByVal lPol As tPolFS)
        If lPol.DokladFenrevel.Typ.TypPohybu.Kod = 115 Then
            Dim lseitSD As tDphBase
            Dim lDphPercento As Decimal = Pol.DphSadzba.Percento
            If lPol.ON2 <> 0 Then
                lseitSD = NajdiDphPolozku(lPol, PolozkyDPH, TpohDPH, DphVypocet, False, Dobropis, VypocetKomodity, lOrganizacia, lZjednodusenyDoklad, lTypDokladu, lSomPDF, lCisloKV, lERP, True)
                If lseitSD IsNot Nothing Then
                    NastavZakladneUdajeDPH(lPol, lseitSD, DatumDanPln, Dobropis, lOrganizacia)
                    lseitSD.SpotrebnaDan = True
                    lseitSD.DatumVykaz = DatumVykaz
                    lseitSD.DatumKV = DatumKV
                    ' With equal rates, both the pre-deduction and report bases grow by ON2;
                    ' otherwise the line's CmZaklad is converted with lKurzPreDPh.
                    lseitSD.Zaklad += lPol.ON2

                    lseitSD.Dph = DatoveFunkcieEcosun.DajDphZoZakladu(lseitSD.Zaklad, lDphPercento, eZaokruhlenie.bez)

                    If lKurzPreDPh <> Kurz Then
                        lPomocnaVykaz = PrepoctyOasis.DajCenuZoZahranicnej(lseitSD.CmZaklad, lKurzPreDPh)
                    Else
                        lPomocnaVykaz = lPol.ON2
                    End If

                    lseitSD.ZakladPredOdpoctom += lPomocnaVykaz

                    lseitSD.DphPredOdpoctom = DatoveFunkcieEcosun.DajDphZoZakladu(lseitSD.ZakladPredOdpoctom, lDphPercento, eZaokruhlenie.bez)
                    If lPol.PomernyOdpocet <> 0 Then lPomocnaVykaz = lPomocnaVykaz - (lPomocnaVykaz / 100 * lPol.PomernyOdpocet)
                    lseitSD.ZakladVykaz += lPomocnaVykaz


                    lseitSD.DphVykaz = DatoveFunkcieEcosun.DajDphZoZakladu(lseitSD.ZakladVykaz, lDphPercento, eZaokruhlenie.bez)
                    lseitSD.CelkomVykaz = lseitSD.ZakladVykaz + lseitSD.DphVykaz
                    If lPol.PomernyOdpocet <> 0 Then
                        lseitSD.DphVykaz = Math.Round(lseitSD.Dph, 2) * (1 - Pol.PomernyOdpocet / 100)
                        lseitSD.ZakladVykaz = lseitSD.CelkomVykaz - lseitSD.DphVykaz
                    End If
                    lseitSD.DphVykazKV = lseitSD.DphVykaz

                    If NevykazovatNaDoklade(JeFa, lTypDokladu) Then
                        NulujHodnotyPreVykaz(lseitSD, True)
                    End If

                    ' The excise counterpart negates the document base and Dph and copies the
                    ' report values, so it offsets the excise line on the document while the
                    ' report keeps the amounts.
                    If lPol.DphPlnenie.JeSamozdanenie And lPol.DphPlnenie.Samozdanenie IsNot Nothing Then
                        'nasledujuca nie je spravna priebezna
                        Dim lseitSD_Samozdanenie As tDphBase
                        lseitSD_Samozdanenie = NajdiDphPolozku(lPol, PolozkyDPH, TpohDPH, DphVypocet, True, Dobropis, VypocetKomodity, lOrganizacia, lZjednodusenyDoklad, lTypDokladu, lSomPDF, lCisloKV, lERP, True)
                        If lseitSD_Samozdanenie IsNot Nothing Then
                            lseitSD_Samozdanenie.Zaklad = lseitSD.Zaklad * -1
                            lseitSD_Samozdanenie.Dph = lseitSD.Dph * -1
                            lseitSD_Samozdanenie.DphVykaz = lseitSD.DphVykaz
                            lseitSD_Samozdanenie.DphVykazKV = lseitSD.DphVykazKV
                            lseitSD_Samozdanenie.ZakladVykaz = lseitSD.ZakladVykaz
                            lseitSD_Samozdanenie.CelkomVykaz = lseitSD.CelkomVykaz
                            lseitSD_Samozdanenie.CelkomPredOdpoctom = lseitSD_Samozdanenie.CelkomVykaz
                            lseitSD_Samozdanenie.DphPredOdpoctom = lseitSD_Samozdanenie.DphVykaz
                            lseitSD_Samozdanenie.ZakladPredOdpoctom = lseitSD_Samozdanenie.ZakladVykaz
                            lseitSD_Samozdanenie.PomernyOdpocet = 0

                            If lseitSD_Samozdanenie.CharakterPolozky = eCharakterPolozkyDph.VratenieTovaruShop Then
                                lseitSD_Samozdanenie.Dobropis = True
                            Else
                                lseitSD_Samozdanenie.Dobropis = Dobropis
                            End If

                            lseitSD_Samozdanenie.SpotrebnaDan = True
                            lseitSD_Samozdanenie.DatumDanPln = DatumDanPln
                            lseitSD_Samozdanenie.DatumVykaz = DatumVykaz
                            lseitSD_Samozdanenie.DatumKV = DatumKV

                            If NevykazovatNaDoklade(JeFa, lTypDokladu) Then
                                NulujHodnotyPreVykaz(lseitSD_Samozdanenie, True)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Three outcomes: True for non-invoices, Not DphVykazovat for invoices with a type, and
    ''' Nothing for invoices without one.
    ''' </summary>
    Private Shared Function NevykazovatNaDoklade(JeFa As Boolean, lTypDokladu As tDokladTyp) As Boolean?
        Dim lNevykazovat As Boolean?
        If JeFa Then
            If lTypDokladu Is Nothing Then
                lNevykazovat = Nothing
            Else
                lNevykazovat = Not lTypDokladu.DphVykazovat
            End If
        Else
            lNevykazovat = True
        End If

        Return lNevykazovat

    End Function

    ''' <summary>
    ''' Return and credit-note charakters force Dobropis to True; other lines take the parameter.
    ''' </summary>
    Private Shared Sub NastavZakladneUdajeDPH(ByVal polozka As iPolDPH, ByVal DphPol As tDphBase, ByVal DatumDanPln As Date, Dobropis As Boolean, lOrganizacia As tOrganizacia)
        If DphPol.CharakterPolozky = eCharakterPolozkyDph.VratenieTovaruShop Or DphPol.CharakterPolozky = eCharakterPolozkyDph.Dobropis Then
            DphPol.Dobropis = True
        Else
            DphPol.Dobropis = Dobropis
        End If

        If TypeOf polozka Is tPenaznyDennikDPH Then
            DphPol.DatumDanPln = polozka.DatumDanPln
        Else
            DphPol.DatumDanPln = DatumDanPln
        End If

        ' DruhDokladu is taken from the document when it is empty. Otherwise a tDph line takes
        ' DruhDokladuAkt, which also replaces a DruhDokladu that is already filled.
        If DphPol.DruhDokladu Is Nothing AndAlso DphPol.DokladBase?.DruhUctDokladu IsNot Nothing Then
            DphPol.DruhDokladu = DphPol.DokladBase.DruhUctDokladu
        ElseIf TypeOf DphPol Is tDph Then
            DphPol.DruhDokladu = CType(DphPol, tDph).DruhDokladuAkt
        End If

        ' ICDPH is filled only while it is empty, from the document first and from the
        ' organization second.
        If String.IsNullOrEmpty(DphPol.ICDPH) AndAlso DphPol.DokladBase?.ICDPH IsNot Nothing Then
            DphPol.ICDPH = DphPol.DokladBase.ICDPH
        ElseIf String.IsNullOrEmpty(DphPol.ICDPH) AndAlso lOrganizacia?.ICDPH IsNot Nothing Then
            DphPol.ICDPH = lOrganizacia.ICDPH
        End If

        If DphPol.Organizacia IsNot Nothing Then
            ' NezdanitelnaOsoba follows whether the organization's legal subject is
            ' NezdanOsoba_Obcan; without an organization it is left as it is.
            DphPol.NezdanitelnaOsoba = (DphPol.Organizacia.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan)
        End If
    End Sub


    ''' <summary>
    ''' For D02 items, adds the item's net amount, negated, into a JCD line keyed by the plnenie
    ''' named in DphPlnenie.JCD and by the rate; items of 100 and 50 give Zaklad -150. The line is
    ''' recycled at the start of each rebuild, so the sum starts fresh. A missing JCD code or
    ''' plnenie means no line is made.
    ''' </summary>
    Private Shared Sub ZapisPolozkuJCDDph(pol As iPolDPH, PolozkyDPH As XPCollectionSun, lOrganizacia As tOrganizacia, DatumDanPln As Date)

        If pol.DphPlnenie?.Kod <> "D02" Then Exit Sub

        Dim UnitOfWork = DirectCast(PolozkyDPH.Session, UnitOfWorkEcoSun)

        Dim lDphPlnenieJCD As tDphPlnenie = Nothing
        Dim LJCD As String = pol.DphPlnenie?.JCD?.Kod
        If DataSpolFun.MaHodnotu(LJCD) Then
            lDphPlnenieJCD = UnitOfWork.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse("Kod=?", LJCD))
        End If

        If lDphPlnenieJCD Is Nothing Then Exit Sub


        Dim DphPol As tDphBase = PolozkyDPH.NajdiObjekt(CriteriaOperator.Parse($"{NameOf(tDphBase.DphPlnenie)}=? and {NameOf(tDphBase.DphSadzba)}=? ", lDphPlnenieJCD, pol.DphSadzba))

        ' A JCD line is created once per plnenie and rate, and later items add into it.
        If DphPol Is Nothing Then
            DphPol = PolozkyDPH.DajRecyklovanyAleboNovy(PolozkyDPH.Session.Dictionary.GetClassInfo(GetType(tDph)))
            DphPol.DphPlnenie = lDphPlnenieJCD
            DphPol.DphSadzba = pol.DphSadzba
            DphPol.Organizacia = lOrganizacia
            DphPol.DatumDanPln = DatumDanPln

            DphPol.CharakterPolozky = eCharakterPolozkyDph.JCD

            PolozkyDPH.Add(DphPol)
        End If

        DphPol.Zaklad += pol.CelkomPolBezDph * -1
    End Sub

    Private Function ZmenaDoVykazu(p As String) As Boolean
        ' True when the property feeds the report: TypDph, CelkomVykaz, DatumDanPln, DatumVykaz,
        ' Dobropis, DphSadzba, DphVykaz, Koeficient, Samozdanenie or ZakladVykaz. 'DphVykaz' gives
        ' True and 'Zaklad' gives False.
        Return Not (p <> NameOf(TypDph) AndAlso p <> NameOf(CelkomVykaz) AndAlso p <> NameOf(DatumDanPln) AndAlso p <> NameOf(DatumVykaz) AndAlso p <> NameOf(Dobropis) AndAlso p <> NameOf(DphSadzba) AndAlso p <> NameOf(DphVykaz) AndAlso p <> NameOf(Koeficient) AndAlso p <> NameOf(Samozdanenie) AndAlso p <> NameOf(TypDph)) OrElse p = NameOf(ZakladVykaz)
    End Function

    Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
        ' A tDennik that references this line has the member cleared and its reference checking
        ' switched off before the base handling runs; KontrolovatReferencie is reached late-bound
        ' through Object.
        If TypeOf theObject Is tDennik Then
            ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False

        End If

        Return MyBase.ClearReferences(theObject, member)
    End Function

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Protected Overrides Sub OnDeleted()
        MyBase.OnDeleted()
        If DphDalsiRok IsNot Nothing AndAlso DphDalsiRok.Oid <> Me.Oid Then
            DphDalsiRok.Delete()
            DphDalsiRok.Uow.CommitChanges()
        End If
    End Sub

    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' After the base delete succeeds, the first journal item whose dph points at this line has
    ''' that reference cleared, and Exit For stops at that first match.
    ''' </summary>
    Public Overrides Sub Delete()
        MyBase.Delete()
        If Me.IsDeleted Then
            If DennikDoklad IsNot Nothing Then
                For Each pol In DennikDoklad.Polozky
                    If pol.dph Is Me Then
                        pol.dph = Nothing
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing while AplikacnaLogikaVypnuta is on. Report fields set PotrebnyPrepocet on the
    ''' linked Vykaz. When ManualneUpravene returns to False on a line with a PEVE document,
    ''' DatumVykaz and DatumKV are reset from the document; that assignment re-enters OnChanged and
    ''' flags the report as well.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Exit Sub
        If Vykaz IsNot Nothing Then
            If ZmenaDoVykazu(propertyName) Then
                Vykaz.PotrebnyPrepocet = True

            End If
        End If

        If propertyName = NameOf(ManualneUpravene) Then
            If CBool(newValue) = False Then
                'musime to urobit, lebo to ostalo vzdy zle ManuUpra. UniquePdf preeteba hodnoty, ale nerobil to a preto DP nesedela.
                If TypeOf DokladFS Is tDokladPEVE Then
                    DatumVykaz = CType(DokladFS, tDokladPEVE).DajDatumVykaz
                    DatumKV = DatumVykaz
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exits when application logic is off, unless an import is running. Otherwise AgendaDokladu
    ''' and CisloDokladu come from the first document that is set, in the order VE, PE, cash,
    ''' journal, PDFD, PDFV, cash journal, and ERP is copied only for VE and PE. NastavKodSV runs at
    ''' the end even when no document is set.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        If AplikacnaLogikaVypnuta And Not Uow.PrebiehaImport Then Exit Sub
        If DokladVE IsNot Nothing Then
            'ak je dobropis, tak namiesto VE doplnime Fa
            If DokladVE.Typ.TypPohybu.Kod = 203 Or DokladVE.Typ.TypPohybu.Kod = 204 Then
                AgendaDokladu = eAgendaDokladuDPH.RP
                CisloDokladu = DokladVE.Cislo
            Else
                AgendaDokladu = eAgendaDokladuDPH.FV
                CisloDokladu = DokladVE.CisloFa
            End If

            ERP = DokladVE.Typ.ERP
        ElseIf DokladPE IsNot Nothing Then
            AgendaDokladu = eAgendaDokladuDPH.FD
            CisloDokladu = DokladPE.CisloFa
            ERP = DokladPE.Typ.ERP
        ElseIf PokladnaDoklad IsNot Nothing Then
            ' Cash income gives PPD, and any other cash movement gives VPD.
            If PokladnaDoklad.PV = ePoklPohyb.Príjem Then
                AgendaDokladu = eAgendaDokladuDPH.PPD
            Else
                AgendaDokladu = eAgendaDokladuDPH.VPD
            End If
            CisloDokladu = PokladnaDoklad.CisloDokladu
        ElseIf DennikDoklad IsNot Nothing Then
            AgendaDokladu = eAgendaDokladuDPH.Denník
            CisloDokladu = DennikDoklad.CisloDokladu
        ElseIf DokladPDFD IsNot Nothing Then
            AgendaDokladu = eAgendaDokladuDPH.PDFD
            CisloDokladu = DokladPDFD.CisloFa
        ElseIf DokladPDFV IsNot Nothing Then
            AgendaDokladu = eAgendaDokladuDPH.PDFV
            CisloDokladu = DokladPDFV.CisloFa
        ElseIf PenaznyDennikDoklad IsNot Nothing Then
            AgendaDokladu = eAgendaDokladuDPH.PeňažnýDenník
            CisloDokladu = PenaznyDennikDoklad.CisloDokladu
        End If

        If SaldoPol IsNot Nothing Then
        End If
        NastavKodSV()
    End Sub

End Class

' Persistent XPO business object that holds the program's global settings: module switches, mail,
' integration, licensing and inspection-notification options, mostly kept as private backing
' fields. Setters route through SetPropertyValue so XPO tracks changes, and the constructor
' registers a validator for each new instance. Parametre is the member with real logic: it works
' out a validity date, either from the shared Platnost value or from the session's application
' data. It then returns a cached tNastaveniaEcoSunGlobalParam child, loads the one valid at that
' date, or creates a new one linked to this object's Oid through Rodic.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

'####################################################################################################
'--------------------------------- Začiatok triedy: tNastaveniaEcoSunGlobal ------------------------
'####################################################################################################


<Aplikacia(eAplikaciaTyp.CRM)>
<NazovTabulky("Globálne nastavenia", "Globálne nastavenia")>
Partial Public Class tNastaveniaEcoSunGlobal
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Backing fields. A Boolean starts False, an Integer 0, and a String or object reference
    ''' Nothing until a value is assigned or loaded.
    ''' </summary>
    Private _adresyUpozorneniOsvedceniPRO As String
    Private _upozornujDrzitelovOsvedceniPRO As Boolean
    Private _upozornujOsvedceniaPRO As Boolean
    ''' <summary>
    ''' Day and repetition counts are kept as plain Integers and stay 0 until set.
    ''' </summary>
    Private _dniPredSplatnostouOsvedceniPro As Integer
    Private _opakovanieOsvedceniaPRO As Integer
    ''' <summary>
    ''' Reference to a tUzivatel. It stays Nothing until assigned, so code that reads it must allow
    ''' for no user.
    ''' </summary>
    Private _osvedceniaUzivatelNotifikacie As tUzivatel
    Private _eMailAdresyOOPP As String
    Private _dniPredNarokomOOPP As Integer
    Private _odosielatUpozorneniaOOPP As Boolean
    Private _proModulySkolenia As Boolean
    Private _vyberPripadCislo As Boolean
    Private _proModulyOOPP As Boolean
    Private _vtzPrehliadkyNotifOpakovanie As Integer

    '### Konštruktor triedy ####################################################
    Sub New(ByVal session As DevExpress.Xpo.Session)
        ' The base constructor runs first, so the object is bound to its session before the
        ' validator is attached.
        MyBase.New(session)

        Dim valObj As ValidatorBase
        ' PridajValidator receives a fresh tNastaveniaEcoSunGlobalValidator for every constructed
        ' instance. It returns the ValidatorBase that InitValidator then binds to this object.
        valObj = ValidatorGlobal.PridajValidator(New tNastaveniaEcoSunGlobalValidator)
        MyBase.InitValidator(valObj)
    End Sub
    '############################################################################

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Returns an empty string, so this object contributes no text through LogString.
            Return String.Empty
        End Get
    End Property

    '### Binárne medzipamäti pre súbory ##############################################################
    Private _smsBulkGateZaznam As Byte()
    ''' <summary>
    ''' Size(-1) asks XPO for an unlimited-size column, so the byte array is not cut to a fixed
    ''' length. The other attributes keep it out of the property browser, out of grids and out of
    ''' copies.
    ''' </summary>
    <Size(-1)>
    <BrowsableAttribute(False)>
    <ShowInGrid(InGrid.Ziadny)>
    <Nekopirovat>
    Public Property SmsBulkGateZaznam() As Byte()
        Get
            Return _smsBulkGateZaznam
        End Get
        Set(ByVal value As Byte())
            ' SetPropertyValue stores the value and raises the change notification XPO uses to
            ' mark the object modified. The name passed must equal the property name.
            SetPropertyValue("SmsBulkGateZaznam", _smsBulkGateZaznam, value)
        End Set
    End Property

    ''' <summary>
    ''' Mailing batch pause and batch count, held as Integers and both 0 until set.
    ''' </summary>
    Private _mailingDavkaPauza As Integer
    Private _mailingDavkaPocet As Integer
    '###########################################################################################

#Region "Parametre Platnost"
    ''' <summary>
    ''' Shared, so one value serves every instance in the process, and NonPersistent, so it is never
    ''' saved. When it holds a value, Parametre converts it to Date and uses it instead of deriving
    ''' the date. Changing it makes every instance's next Parametre read miss its cache unless the
    ''' new date equals the cached PlatnostOd.
    ''' </summary>
    <NonPersistent>
    Public Shared Platnost As Object

    ''' <summary>
    ''' Cache of the last parameter record that Parametre returned. It is reused while its
    ''' PlatnostOd equals the newly derived date.
    ''' </summary>
    Private _parametre As tNastaveniaEcoSunGlobalParam
    <ShowInGrid(InGrid.Standard), DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "Parametre", "Parametre")>
    <Nekopirovat()>
    Public Property Parametre() As tNastaveniaEcoSunGlobalParam
        Get
            ' The session must be a UnitOfWorkEcoSun. Any other Session type makes this CType
            ' throw InvalidCastException.
            Dim ApData As AplikaciaData = CType(MyBase.Session, UnitOfWorkEcoSun).AplikaciaData
            ' IsTyp is True only for EcoSun, RZP, EcoFluid and FENREVEL. Every other application
            ' type takes the calendar-month branch on the next line.
            Dim IsTyp As Boolean = If(ApData.ROT.Aplikacia = eAplikaciaTyp.EcoSun OrElse ApData.ROT.Aplikacia = eAplikaciaTyp.RZP OrElse ApData.ROT.Aplikacia = eAplikaciaTyp.EcoFluid OrElse ApData.ROT.Aplikacia = eAplikaciaTyp.FENREVEL, True, False)
            ' For calendar years and non-IsTyp applications the date is Platnost, or else day 1 of
            ' month Obdobie in year Rok; for example, Rok Y with Obdobie 3 yields the first day of
            ' month 3 of Y. Otherwise it is Platnost, or else AppRok.ZaciatokObdobia(Obdobie). IIf
            ' evaluates both of its arguments, so Rok and Obdobie must form a valid date even when
            ' Platnost is set.
            Dim ZistitPlatnostOd As Date = If(ApData.ROT.AppRok.JeKalendarny OrElse Not IsTyp, CType(IIf(Not IsNothing(Platnost), CType(Platnost, Date), New Date(CType(CType(MyBase.Session, UnitOfWorkEcoSun).AplikaciaData.ROT.AppRok.Rok, Integer), CType(MyBase.Session, UnitOfWorkEcoSun).AplikaciaData.ROT.Obdobie, 1)), Date), If(Not IsNothing(Platnost), CType(Platnost, Date), ApData.ROT.AppRok.ZaciatokObdobia(ApData.ROT.Obdobie)))
            ' Cache hit: the stored record already starts on the derived date, so no query is
            ' made.
            If Not IsNothing(_parametre) AndAlso _parametre.PlatnostOd = ZistitPlatnostOd Then
                Return _parametre
            Else
                If Not MyBase.Session.InTransaction Then
                    ' Loads the tNastaveniaEcoSunGlobalParam record for ZistitPlatnostOd among
                    ' those whose Rodic equals this object's Oid. The result replaces the cache
                    ' whether or not a record is found.
                    _parametre = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tNastaveniaEcoSunGlobalParam), MyBase.Session, ZistitPlatnostOd, CriteriaOperator.Parse("Rodic=?", Me.Oid), Nothing), tNastaveniaEcoSunGlobalParam)
                Else
                    _parametre = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tNastaveniaEcoSunGlobalParam), MyBase.Session, ZistitPlatnostOd, CriteriaOperator.Parse("Rodic=?", Me.Oid), Nothing), tNastaveniaEcoSunGlobalParam)
                End If
                ' No record was found, so a new parameter object is created in the same session
                ' and linked to this settings object.
                If IsNothing(_parametre) Then
                    _parametre = New tNastaveniaEcoSunGlobalParam(CType(MyBase.Session, UnitOfWorkEcoSun))
                    ' Reading the property can assign a new Oid to this object when it has none,
                    ' so the child never gets Rodic equal to Guid.Empty.
                    If Me.Oid = Guid.Empty Then
                        Me.Oid = Guid.NewGuid
                    End If
                    _parametre.Rodic = Me.Oid
                    _parametre.PlatnostOd = ZistitPlatnostOd
                Else
                    ' A record with a different start date came back. It is re-dated to
                    ' ZistitPlatnostOd and given a new Oid, so the cache check above matches on
                    ' the next read for the same date.
                    If _parametre.PlatnostOd <> ZistitPlatnostOd Then
                        _parametre.PlatnostOd = ZistitPlatnostOd
                        _parametre.Oid = Guid.NewGuid
                    End If
                End If
                Return _parametre
            End If
        End Get
        Set(ByVal value As tNastaveniaEcoSunGlobalParam)
            ' Assigning replaces the cache. The getter returns the assigned object only while its
            ' PlatnostOd equals the derived date; otherwise it loads or creates another.
            MyBase.SetPropertyValue("Parametre", _parametre, value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Stored as an eSledovatAkoZakazku value. Until set it holds the member whose value is 0.
    ''' </summary>
    Private _sledovatAkoZakazku As eSledovatAkoZakazku
    Public Property SledovatAkoZakazku As eSledovatAkoZakazku
        Get
            Return _sledovatAkoZakazku
        End Get
        Set(value As eSledovatAkoZakazku)
            SetPropertyValue("SledovatAkoZakazku", _sledovatAkoZakazku, value)
        End Set
    End Property


    Private _korenovyAdresarCP As String
    ''' <summary>
    ''' Size(100) limits the persisted column to 100 characters.
    ''' </summary>
    <Size(100)>
    Public Property KorenovyAdresarCP As String
        Get
            Return _korenovyAdresarCP
        End Get
        Set(value As String)
            SetPropertyValue("KorenovyAdresarCP", _korenovyAdresarCP, value)
        End Set
    End Property

#Region "Caption"
    Private _pravaOrganStrukt As Boolean
    ''' <summary>
    ''' DXDisplayName looks up the key PravaOrganStrukt in the EcoSunDataRes resources through the
    ''' given type, and falls back to the text in the last argument. According to that text, when
    ''' the flag is set, superior groups see the records of subordinate groups.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaGlobal), "EcoSunDataRes", "PravaOrganStrukt", "Prava.org.štrukt. (nadriadené skupiny vidia záznamy podriadených skupín)")>
    Public Property PravaOrganStrukt() As Boolean
        Get
            Return _pravaOrganStrukt
        End Get
        Set(ByVal value As Boolean)
            MyBase.SetPropertyValue("PravaOrganStrukt", _pravaOrganStrukt, value)
        End Set
    End Property

    ''' <summary>
    ''' This property has no Size attribute, so XPO's default string column size applies. It is kept
    ''' beside PravaOrganStrukt as its companion string.
    ''' </summary>
    Private _okremIDPodriad As String
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "OkremIDPodriad", "OkremIDPodriad")>
    Public Property OkremIDPodriad() As String
        Get
            Return _okremIDPodriad
        End Get
        Set(ByVal value As String)
            MyBase.SetPropertyValue("OkremIDPodriad", _okremIDPodriad, value)
        End Set
    End Property

    Private _pripadDokonceneUlohy As Boolean
    ''' <summary>
    ''' According to its caption, when this is set a case being finished cannot be saved while it
    ''' still has unfinished tasks.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "PripadDokonceneUlohy", "Pri dokončení prípadu nedovoliť uložiť ak má nedokončené úlohy")>
    Public Property PripadDokonceneUlohy() As Boolean
        Get
            Return _pripadDokonceneUlohy
        End Get
        Set(ByVal value As Boolean)
            MyBase.SetPropertyValue("PripadDokonceneUlohy", _pripadDokonceneUlohy, value)
        End Set
    End Property

    Private _vtzNevyraditZariadBezDokPrehliadok As Boolean
    ''' <summary>
    ''' According to its caption, when this is set a device cannot be retired while it has
    ''' unfinished inspections.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "VtzNevyraditZariadBezDokPrehliadok", "Nedovoliť vyradiť zariadenia ak má nedokončené prehliadky")>
    Public Property VtzNevyradZarBezDokPrehliadok() As Boolean
        Get
            Return _vtzNevyraditZariadBezDokPrehliadok
        End Get
        Set(ByVal value As Boolean)
            ' The name passed here is the property name VtzNevyradZarBezDokPrehliadok, not the
            ' longer field name. The string must stay equal to the property name for change
            ' notification to work.
            MyBase.SetPropertyValue("VtzNevyradZarBezDokPrehliadok", _vtzNevyraditZariadBezDokPrehliadok, value)
        End Set
    End Property

    Private _pravaOrganStruktNadriad As Boolean
    ''' <summary>
    ''' This is the opposite direction to PravaOrganStrukt: per its caption, subordinate groups see
    ''' the records of superior groups. The two are independent Booleans, so both can be on at once.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaGlobal), "EcoSunDataRes", "PravaOrganStruktNadriad", "Prava.org.štrukt. (podriadené skupiny vidia záznamy nadriadených skupín)")>
    Public Property PravaOrganStruktNadriad() As Boolean
        Get
            Return _pravaOrganStruktNadriad
        End Get
        Set(ByVal value As Boolean)
            MyBase.SetPropertyValue("PravaOrganStruktNadriad", _pravaOrganStruktNadriad, value)
        End Set
    End Property

    ''' <summary>
    ''' Companion string to PravaOrganStruktNadriad, mirroring OkremIDPodriad. It also uses the
    ''' default string column size.
    ''' </summary>
    Private _okremIDNadriad As String
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "OkremIDNadriad", "OkremIDNadriad")>
    Public Property OkremIDNadriad() As String
        Get
            Return _okremIDNadriad
        End Get
        Set(ByVal value As String)
            MyBase.SetPropertyValue("OkremIDNadriad", _okremIDNadriad, value)
        End Set
    End Property

    Private _UlohyLenPodriadenym As Boolean
    <DXDisplayName(GetType(tNastaveniaGlobal), "EcoSunDataRes", "UlohyLenPodriadenym", "Ulohy len podriadenym")>
    Public Property UlohyLenPodriadenym() As Boolean
        Get
            Return _UlohyLenPodriadenym
        End Get
        Set(ByVal value As Boolean)
            MyBase.SetPropertyValue("UlohyLenPodriadenym", _UlohyLenPodriadenym, value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Module switch shown with its resource caption. Like the other Boolean flags, it is False on
    ''' a new object.
    ''' </summary>
    Private _ProModulyOsoby As Boolean
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyOsoby", "ProModulyOsoby")>
    Public Property ProModulyOsoby() As Boolean
        Get
            Return _ProModulyOsoby
        End Get
        Set(ByVal value As Boolean)
            MyBase.SetPropertyValue("ProModulyOsoby", _ProModulyOsoby, value)
        End Set
    End Property

    Private _ProModulyPrevadzky As Boolean
    <DXDisplayName(GetType(tNastaveniaEcoSunGlobal), "EcoSunDataRes", "ProModulyPrevadzky", "ProModulyPrevadzky")>
    Public Property ProModulyPrevadzky() As Boolean
        Get
            Return _ProModulyPrevadzky
        End Get
        Set(ByVal value As Boolean)
            MyBase.SetPropertyValue("ProModulyPrevadzky", _ProModulyPrevadzky, value)
        End Set
    End Property

    ''' <summary>
    ''' The remaining ProModuly settings. The Boolean ones start False, and _ProModulyCenaVyjazdu, a
    ''' Decimal, starts at 0.
    ''' </summary>
    Private _ProModulyKontaktneCisla As Boolean
    Private _ProModulyObchodnePripady As Boolean
    Private _ProModulyServisnePripady As Boolean
    Private _ProModulyProjekty As Boolean
    Private _ProModulyUlohy As Boolean
    Private _ProModulyCentrum As Boolean
    Private _ProModulyZariadenia As Boolean
    Private _ProModulyKalendar As Boolean
    Private _ProModulySpravy As Boolean
    Private _ProModulyDokumenty As Boolean
    Private _ProModulyMailingy As Boolean
    Private _ProModulyListovaPosta As Boolean
    Private _ProModulyVykazyPrac As Boolean
    Private _ProModulySchvalovanie As Boolean
    Private _ProModulyZakazky As Boolean
    Private _ProModulyReklamacie As Boolean
    Private _proModulyDochadzka As Boolean
    Private _ProModulyCenaVyjazdu As Decimal

    ''' <summary>
    ''' Day values kept as Integers, each 0 until set.
    ''' </summary>
    Private _ProModulyMailFakturantDen As Integer
    Private _ProModulyMailUctovnikDen As Integer
    Private _ProModulyMailRocnyReportDen As Integer
    Private _ProModulyOsvedcenia As Boolean
    Private _proModulyHodnotenia As Boolean
    Private _proModulyImportDocuX As Boolean
    Private _proModulyZmluvy As Boolean
    Private _generovatVydajkuOOPP As Boolean
    Private _odosielatUpozorneniaSkolenie As Boolean
    Private _dniPredNarokomSkolenie As Integer
    Private _eMailAdresySkolenie As String
    Private _DokladTypVIOOPP As String
    Private _rozsireneSchvalovanie As Boolean

    ''' <summary>
    ''' Licence data: an enumLicencia value, a user count and an activation code, each at its type
    ''' default until assigned.
    ''' </summary>
    Private _licencia As enumLicencia
    Private _pocetUzivatelov As Integer
    Private _activationCode As String
    ''' <summary>
    ''' References to tOrganizacia, tOsoba, tMena and tStat objects. Each one is Nothing until set.
    ''' </summary>
    Private _vlastnaOrganizacia As tOrganizacia
    Private _VOStatutar1 As tOsoba
    ''' <summary>
    ''' Date fields without an initializer hold Date.MinValue, so an unset Od or Do date reads as
    ''' that value.
    ''' </summary>
    Private _VOStatutar1Od As Date
    Private _VOStatutar1Do As Date
    Private _VOStatutar2 As tOsoba
    Private _VOStatutar2Od As Date
    Private _VOStatutar2Do As Date
    Private _VOOpravnenaOsoba As tOsoba
    Private _obchodnyRegister As String
    Private _obchodnyRegisterENG As String
    Private _obchodnyRegisterDE As String
    Private _domacaMena As tMena
    Private _domaciStat As tStat
    Private _zakazky As Boolean
    Private _neplatcaDPH As Boolean
    Private _crmCislovatIdOrganizacie As Boolean
    ''' <summary>
    ''' Connection settings from here on are plain Strings and Booleans; a field without an
    ''' initializer is Nothing or False on a new object.
    ''' </summary>
    Private _crmXapiPouzivat As Boolean
    Private _crmZmenaOrgPodpripadu As Boolean
    Private _crmOrgPriamyZapisOsoby As Boolean
    Private _crmDenZamknutiaDochadzky As Integer
    Private _crmDenZamknutiaVykazuPrac As Integer
    Private _crmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby As Boolean
    Private _crmUlohaDalsieZariadenia As Boolean
    Private _protokolovyRezimDomusImportu As Boolean
    Private _FixFilter As Boolean
    Private _FixFilterUcastniciUlohy As Boolean
    Private _crmXapiServer As String
    ''' <summary>
    ''' The port is kept as a String and starts as "6800" on a new object.
    ''' </summary>
    Private _crmXapiPort As String = "6800"
    Private _crmXapiUzivatel As String
    Private _crmXapiHeslo As String
    Private _crmXapiHistoriaCesta As String
    Private _crmXapiReverznyRezim As Boolean
    ''' <summary>
    ''' This Long counter starts at 1 rather than 0 on a new object.
    ''' </summary>
    Private _crmXapiCisloPoslednehoImportu As Long = 1
    Private _crmXapiLog As Boolean
    Private _crmXapiVisualRecorderCesta As String
    Private _crmDaktelaNazovInstancie As String
    Private _crmDaktelaAccessToken As String
    Private _crmDaktelaMeno As String
    Private _crmDaktelaHeslo As String
    Private _ZenrilioAdresar As String
    Private _vfpEcoSunAdresar As String
    Private _vfpEcoSunAktualizovatDodod As Boolean
    Private _vfpEcoSunPocetRokovPrehladu As Integer
    Private _upozornovatDni As Integer
    Private _kalendarFarbaPodlaUzivatela As Boolean
    ''' <summary>
    ''' Colour choice held as an eKalendarFarbaPodla value, next to the separate Boolean
    ''' _kalendarFarbaPodlaUzivatela.
    ''' </summary>
    Private _KalendarFarbaPodla As eKalendarFarbaPodla
    Private _kalendarVlastneLabely As Boolean
    Private _kalendarZobrazovatAktivitu As Boolean
    Private _kalendarIkonyUloh As Boolean
    Private _ulohaNefiltrovatZariadenia As Boolean
    Private _webmailySmtpServer As String
    Private _webmailySmtpPort As Integer
    Private _webmailySmtpUzivatel As String
    Private _webmailySmtpHeslo As String
    Private _webmailySmtpZapnutSSL As Boolean
    Private _webMailySmtpNoAlternateView As Boolean
    Private _webmailySmtpOdosielatelMeno As String
    Private _webmailySmtpOdosielatelAdresa As String
    Private _webmailyPouziSkrytuAdresu As Boolean
    Private _webmailySkrytaAdresa As String
    Private _webMailySmtpVerejnaIP As String
    Private _webmailySmtpSynchronne As Boolean
    Private _webMailyUlozit As Boolean
    Private _webMailyAdresar As String

    ''' <summary>
    ''' Explicitly 0, which is the same as the Integer default.
    ''' </summary>
    Private _webmailySposob As Integer = 0
    Private _WebmailyZobrazitPredOdoslanim As Boolean
    Private _WebnovyEmailOutlookom As Boolean

    Private _webMailyUlozitDoHistorie As Boolean
    Private _webMailyHistoriaAdresar As String
    Private _mailyahraditPodpis As Boolean
    Private _mailyPodpisPotiahnutZOutlooku As Boolean
    Private _mailyPodpisZOutlooku As String
    Private _mailyPodpis As String
    Private _GoogleMailToken As String
    Private _Microsoft365TenantId As String
    Private _Microsoft365ClientSecret As String
    Private _Microsoft365ClientId As String
    Private _Microsoft365SenderEmail As String

    ''' <summary>
    ''' Audit-log archiving switch, day count and user. The count is 0 and the user is Nothing until
    ''' set.
    ''' </summary>
    Private _ArchivovatAuditLogAutomaticky As Boolean
    Private _ArchivovatAuditLogDni As Integer
    Private _ArchivovatAuditLogUzivatel As tUzivatel

    Private _sposobEvidencie As Integer
    Private _sposobVykonavaniaPrehliadok As Integer
    Private _novyVzhladVTZ As Boolean
    Private _typVzhladuVTZ As Integer
    Private _novyVyberSablon As Boolean
    Private _revSpravy2020 As Boolean
    Private _stareSkoleniaOsvedcenia As Boolean
    Private _VtzModulyDraha As Boolean
    Private _VtzModulyElektrickeZariadenia As Boolean
    Private _VtzModulyPHP As Boolean
    Private _VtzModulyPlynoveZariadenia As Boolean
    Private _VtzModulyTlakoveZariadenia As Boolean
    Private _VtzModulyZdvihacieZariadenia As Boolean
    Private _VtzModulyPoziarneUzavery As Boolean
    Private _VtzModulyPoziarneNadrze As Boolean
    Private _VtzModulyNastenneHydranty As Boolean
    Private _VtzModulyNezaradeneZariadenia As Boolean
    Private _VtzModulyKalibraciaZariadenia As Boolean
    Private _VtzModulyVykazyPrac As Boolean
    Private _VtzModulyPrehliadky As Boolean
    Private _VtzModulyPoruchy As Boolean
    Private _VtzModulyMerania As Boolean
    Private _VtzModulyNedostatky As Boolean
    Private _VtzModulyRevizneSpravy As Boolean
    Private _VtzModulyOsvedcenia As Boolean
    Private _VtzModulySkolenia As Boolean
    Private _VtzModulyFakturacia As Boolean
    Private _VtzModulyVykonyPrac As Boolean

    Private _vtzMeraniaZPredchadzajucejPrehliadky As Boolean
    Private _vtzMeraniaPriVykonaniPrehliadky As Boolean

    Private _vtzOsvedceniaNotifikacia As Boolean
    ''' <summary>
    ''' On a new object, the certificate notification lead is 60 days and notifying the holder is
    ''' switched on; the notification flag itself starts False.
    ''' </summary>
    Private _vtzOsvedceniaNotifPocDniPred As Integer = 60
    Private _vtzOsvedceniaNotifikaciaDrzitel As Boolean = True
    Private _vtzOsvedceniaNotifikaciaKopia As String
    ''' <summary>
    ''' Inspection notifications start enabled on a new object, with a lead of 5 days.
    ''' </summary>
    Private _vtzPrehliadkyNotifikacia As Boolean = True
    Private _vtzPrehliadkyNotifPocDniPred As Integer = 5
    Private _vtzPrehliadkyNotifikaciaDalsieAdresy As String
    Private _sablonyWebProtokolovDraha As String
    Private _sablonyWebProtokolovElektrickeZariadenia As String
    Private _sablonyWebProtokolovPHP As String
    Private _sablonyWebProtokolovPlynoveZariadenia As String
    Private _sablonyWebProtokolovTlakoveZariadenia As String
    Private _sablonyWebProtokolovZdvihacieZariadenia As String
    Private _sablonyWebProtokolovPoziarneUzavery As String
    Private _sablonyWebProtokolovHydrantoveSystemy As String
    Private _sablonyWebProtokolovNezaradeneZariadenia As String
    ''' <summary>
    ''' Preset parts of the inspection name. Slots 1 to 5 get distinct enumUdajePrehliadky members,
    ''' and slot 6 keeps the enum's 0 value.
    ''' </summary>
    Private _vtzNazovPrehliadky1 As enumUdajePrehliadky = enumUdajePrehliadky.Prehliadka
    Private _vtzNazovPrehliadky2 As enumUdajePrehliadky = enumUdajePrehliadky.Druh_VTZ
    Private _vtzNazovPrehliadky3 As enumUdajePrehliadky = enumUdajePrehliadky.Druh_prehliadky
    Private _vtzNazovPrehliadky4 As enumUdajePrehliadky = enumUdajePrehliadky.Vykonávateľ_prehliadky
    Private _vtzNazovPrehliadky5 As enumUdajePrehliadky = enumUdajePrehliadky.Názov_zariadenia
    Private _vtzNazovPrehliadky6 As enumUdajePrehliadky
    ''' <summary>
    ''' Separator text for the VTZ settings; it is " -- " on a new object.
    ''' </summary>
    Private _vtzOddelovacUdajov As String = " -- "
    Private _vtzZodpovedni As String
    Private _sposobEvidencieOsvedceni As Integer
    Private _sposobSkoleniaOsob As Integer
    ''' <summary>
    ''' Date.MinValue until it is set or loaded.
    ''' </summary>
    Private _vtzDatumNotifikacieNevysielaSa As Date
    Private _vtzUzivatelPreNotifikacie As tUzivatel

    Private _UtzModulyDopravneZariadenia As Boolean
    Private _UtzModulyElektrickeZariadenia As Boolean
    Private _UtzModulyPlynoveZariadenia As Boolean
    Private _UtzModulyTlakoveZariadenia As Boolean
    Private _UtzModulyZdvihacieZariadenia As Boolean
    Private _UtzModulyKontajnery As Boolean
    Private _UtzModulyPrehliadky As Boolean
    Private _UtzModulyPoruchy As Boolean
    Private _UtzModulyNedostatky As Boolean
    Private _UtzModulySkolenia As Boolean

    ''' <summary>
    ''' Matches the VTZ defaults for UTZ: notifications on with a 5-day lead, the same preset slot
    ''' order using enumUdajePrehliadkyUTZ, and the same " -- " separator.
    ''' </summary>
    Private _utzPrehliadkyNotifikacia As Boolean = True
    Private _utzPrehliadkyNotifPocDniPred As Integer = 5
    Private _utzNazovPrehliadky1 As enumUdajePrehliadkyUTZ = enumUdajePrehliadkyUTZ.Prehliadka
    Private _utzNazovPrehliadky2 As enumUdajePrehliadkyUTZ = enumUdajePrehliadkyUTZ.Druh_UTZ
    Private _utzNazovPrehliadky3 As enumUdajePrehliadkyUTZ = enumUdajePrehliadkyUTZ.Druh_prehliadky
    Private _utzNazovPrehliadky4 As enumUdajePrehliadkyUTZ = enumUdajePrehliadkyUTZ.Vykonávateľ_prehliadky
    Private _utzNazovPrehliadky5 As enumUdajePrehliadkyUTZ = enumUdajePrehliadkyUTZ.Názov_zariadenia
    Private _utzNazovPrehliadky6 As enumUdajePrehliadkyUTZ
    Private _utzOddelovacUdajov As String = " -- "


    Private _puModulyMajetok As Boolean
    Private _juModulyMajetok As Boolean

    ''' <summary>
    ''' Fenrevel module switches, all False on a new object.
    ''' </summary>
    Private _FenrevelModulyFaktury As Boolean
    Private _fenrevelModulySaldo As Boolean
    Private _fenrevelModulySklad As Boolean
    Private _fenrevelModulyObj As Boolean
    Private _fenrevelModulyPF As Boolean
    Private _fenrevelModulyCPCD As Boolean
    Private _fenrevelModulyRozvozy As Boolean
    Private _fenrevelModulyVarianty As Boolean
    Private _fenrevelModulyObaly As Boolean
    Private _fenrevelModulyKomis As Boolean
    Private _FenrevelModulyIndCenn As Boolean
    Private _FenrevelModulyVyroba As Boolean
    Private _fenrevelModulyRozsirenaVyroba As Boolean
    Private _FenrevelModulyZberFA As Boolean
    Private _fenrevelModulyParametre As Boolean
    Private _fenrevelModulyZalohovaneJednorazoveObaly As Boolean
    Private _FenrevelModulyZapoicky As Boolean
    Private _fenrevelModulyUctovanie As Boolean
    Private _FenrevelModulyVyrCisla As Boolean
    Private _fenrevelModulyTrvaleOBJ As Boolean
    Private _fenrevelModulyImportDocuX As Boolean
    Private _FenrevelModulyERP As Boolean
    Private _fenrevelModulyIntrastat As Boolean
    Private _fenrevelModulyGLS As Boolean
    Private _fenrevelModulyUPS As Boolean
    Private _fenrevelModulySPS As Boolean
    Private _fenrevelModulyDPD As Boolean
    Private _fenrevelModuly123Kurier As Boolean
    Private _fenrevelModulySDS As Boolean
    Private _fenrevelModulyMoas As Boolean
    Private _fenrevelModulyKomodity As Boolean
    Private _fenrevelModulyWebObchod As Boolean
    Private _FenrevelModulyBaseLinker As Boolean



    ''' <summary>
    ''' Online and web settings: Boolean switches plus key and URL strings, all False or Nothing
    ''' until set.
    ''' </summary>
    Private _ecoSunOnline As Boolean
    Private _ecoSunWebOnlineApiKluc As String
    Private _EcoSunWebOnlineURL As String
    Private _ecoSunWeb As Boolean
    Private _ecoSunWebURL As String
    Private _ecoSunWebNotifikaciaObjednavka As Boolean

    Private _FenrevelModulyClickShop As Boolean
    ''' <summary>
    ''' Reference to a tWebObchod object, Nothing until one is chosen.
    ''' </summary>
    Private _ClickShopVyberNastavenia As tWebObchod

    Private _fenrevelModulyOdpadRecykPopl As Boolean
    Private _fenrevelModulySarze As Boolean
    Private _fenrevelModulyViacnasobnePozicie As Boolean
    Private _fenrevelModulySpotrebnaDan As Boolean
    Private _fenrevelModulyDanSladeneNapoje As Boolean
    Private _fenrevelModulyBRILETOR As Boolean
    Private _fenrevelModulyPacketa As Boolean
    Private _fenrevelModulyCalririo As Boolean
    Private _fenrevelModulyRallevikPlanovanieVyroby As Boolean
    Private _fenrevelModulyKalkulaciaJedal As Boolean
    Private _fenrevelModulyPaletoveSSCC As Boolean
    Private _fenrevelModulyReklamacie As Boolean

    Private _BIModulyPrehlady As Boolean

    Private _CrmModulyOsoby As Boolean
    Private _CrmModulyPrevadzky As Boolean
    Private _CrmModulyKontaktneCisla As Boolean
    Private _CrmModulyObchodnePripady As Boolean
    Private _CrmModulyServisnePripady As Boolean
    Private _CrmModulyProjekty As Boolean
    Private _CrmModulyUlohy As Boolean
    Private _CrmModulyCentrum As Boolean
    Private _CrmModulyZariadenia As Boolean
    Private _CrmModulyKalendar As Boolean
    Private _CrmModulySpravy As Boolean
    Private _CrmModulyDokumenty As Boolean
    Private _CrmModulyMailingy As Boolean
    Private _CrmModulyListovaPosta As Boolean
    Private _CrmModulyVykazyPrac As Boolean
    Private _CrmModulySchvalovanie As Boolean
    Private _CrmModulyZakazky As Boolean
    Private _CrmModulyReklamacie As Boolean

    Private _crmModulyDochadzka As Boolean
    Private _crmListovaPostaInfoEmailNova As Boolean
    Private _crmListovaPostaEmailZmenaZodpovedneho As Boolean
    Private _sablonaNovaPosta As String
    ''' <summary>
    ''' Unlike the flags around them, these two flags start True on a new object.
    ''' </summary>
    Private _crmListovaPostaNeprecitaneZodpovedny As Boolean = True
    Private _crmListovaPostaNeprecitaneZadavatel As Boolean = True

    Private _obdobiePlanovanejUdrzby As Integer
    Private _zaciatokPracDna As Integer
    ''' <summary>
    ''' Shift setting held as an eSmennost value, next to two Integer settings that are 0 until set.
    ''' </summary>
    Private _smennost As eSmennost

    Private _cmmsZodpovedni As String
    ''' <summary>
    ''' Notifications start enabled with a 5-day lead, the same as the VTZ and UTZ defaults.
    ''' </summary>
    Private _cmmsNotifikacia As Boolean = True
    Private _cmmsNotifPocDniPred As Integer = 5


    '### Binárne medzipamäti pre súbory ##############################################################
    Private _LogoFirmy As New DevExpress.Xpo.XPDelayedProperty

    ''' <summary>
    ''' XPDelayedProperty holders for this field and _LogoFirmy, created for each instance. XPO
    ''' fetches a delayed value from the database only when it is first read.
    ''' </summary>
    Private _peciatkaFirmy As New DevExpress.Xpo.XPDelayedProperty
    '###########################################################################################


    Private _SkNaceFirmy As tSkNace
    ''' <summary>
    ''' Wizard and analysis switches, all False on a new object.
    ''' </summary>
    Private _Wizard As Boolean
    Private _WizardPAM As Boolean
    Private _PokrocileNastrojeAnalyzy As Boolean
    Private _ukladatMesto As Boolean
    Private _nekontrolovatMestoPSC As Boolean
    Private _nepouzivatIDOrganizacie As Boolean
    Private _vfpImportNoCrmExpDodod1 As Boolean
    Private _pouzivatKategorieStromKatalog As Boolean
    Private _pouzivatKategorieStromOrganizacie As Boolean
    Private _pouzivatKategorieStromPripadObchod As Boolean
    Private _pouzivatKategorieStromPripadServis As Boolean
    Private _pouzivatKategorieStromPripadProjekt As Boolean
    Private _pouzivatKategorieStromPripadZakazka As Boolean
    Private _pouzivatKategorieStromPripadReklamacia As Boolean
    Private _pouzivatKategorieStromZariadenia As Boolean

    ''' <summary>
    ''' Batch size kept as an Integer, 0 until set.
    ''' </summary>
    Private _vfpImportDavkaPocet As Integer

    ''' <summary>
    ''' Number of decimal places for the exchange rate, 0 until set.
    ''' </summary>
    Private _pocetDesatinnychMiestKurz As Integer

    Private _novyVzhladPrace As Boolean
    Private _novyVzhladOsoby As Boolean
    Private _novyVzhladOrganizacieZoznam As Boolean
    Private _NovyVzhladOrganizacieFormular As Boolean
    Private _NovyVzhladPripadyZoznam As Boolean
    Private _novyVzhladPripadyFormulare As Boolean
    Private _stromovyVyberPripad As Boolean
    Private _PripadVetvaAjCislo As Boolean
    Private _vyberPripadKategoria As Boolean
    Private _zmenaOrgNaZariadeniNemeniPripad As Boolean
    Private _duplicitaOrganizaciaAdresa As Boolean
    Private _novyVzhladUlohyFormular As Boolean

    ''' <summary>
    ''' Flags that make organization fields mandatory. All of them start False, so nothing extra is
    ''' required on a new object.
    ''' </summary>
    Private _kontaktOsobaPovinnaNaOrg As Boolean
    Private _mailAdresaPovinnaNaOrg As Boolean
    Private _telCisloPovinneNaOrg As Boolean
    Private _MobilCisloPovinneNaOrg As Boolean
    Private _skratNazovPovinnyNaOrg As Boolean
    Private _zdrojKontaktuPovinnyNaOrg As Boolean
    Private _pravnySubjektPovinnyNaOrg As Boolean
    Private _typPartneraPovinnyNaOrg As Boolean
    Private _zakazanaDuplicitaVcZariadenia As Boolean
    Private _CestaPreImportZoSoftipu As String
    Private _cestaPreUkladaniePriloh2 As String


    ''' <summary>
    ''' Integer interval and a string of users, 0 and Nothing until set.
    ''' </summary>
    Private _vseobecneNotifikacieIntervalSekundy As Integer
    Private _pouzivateliaPreVseobecneNotifikacie As String
    Private _starySposobZaokruhlovaniaPreKoeficientDPH As Boolean
    ''' <summary>
    ''' Maximum-size Integers, 0 until set.
    ''' </summary>
    Private _MaxVelkostNosicPopis As Integer

    Private _MaxVelkostPrilohaNazov As Integer
    Private _ziadankyNotifikaciaNova As Boolean
    Private _ziadankyNotifikaciaZmenaStavu As Boolean
    Private _ziadankyNotifikaciaNovaMaily As String
    ''' <summary>
    ''' tSablonaMail references, Nothing until a template is assigned.
    ''' </summary>
    Private _ZiadankyNotifikaciaNovaSablona As tSablonaMail
    Private _ZiadankyNotifikaciaZmenaStavuSablona As tSablonaMail
    Private _ziadankyPrilohyKopirovatProcesomDalej As Boolean
    Private _schvalovanieScanAutomatika As Boolean
    ''' <summary>
    ''' Interval and switch settings for automatic processing: Integers start at 0, flags False and
    ''' directory strings Nothing.
    ''' </summary>
    Private _SchvalovanieIntervalAutomat As Integer
    Private _schvalovanieOptimidoc As Boolean
    Private _schvalovanieScanAdresar As String
    Private _docuxAdresarFD As String
    Private _docuxAdresarPDF As String
    Private _docuxIntervalAutomat As Integer
    Private _docuxAutomatika As Boolean
    Private _docuxDosleFA As Boolean
    Private _docuxDosleFaNazvyZKariet As Boolean
    Private _docuxPDF As Boolean
    Private _docuxDuplicitneFD As Boolean
    Private _docuxDosleDL As Boolean
    Private _docuxAdresarDosleDL As String
    Private _docuxDosleDlVybavitObj As Boolean
    ''' <summary>
    ''' tUzivatel reference, Nothing until assigned.
    ''' </summary>
    Private _docuxImportUzivatel As tUzivatel

    ''' <summary>
    ''' tWfsTyp reference plus link and path strings, each Nothing until set.
    ''' </summary>
    Private _typWfsFD As tWfsTyp
    Private _schvalovanieLinkHtml As String
    Private _schvalovanieLinkInternaSiet As String
    Private _SchvalovanieCestaIIS As String
    Private _schvalovanieScanUzivatel As tUzivatel


    Private _schvalovanieNeposielatNotifSpravy As Boolean
    Private _schvalovanieMailPreVsetkyNotifSpravy As String

    ''' <summary>
    ''' Shared, so one FieldsClass value is held for this type across all instances in the process.
    ''' </summary>
    Private Shared _Fields As FieldsClass


    ''' <summary>
    ''' Held as an eTypUstredne value, with the connection strings after it, all Nothing until set.
    ''' </summary>
    Private _typUstredne As eTypUstredne
    Private _yeastarUrl As String
    Private _yeastarPort As String
    Private _yeastarMeno As String
    Private _yeastarHeslo As String
    Private _yeastarCdrUrl As String
    Private _yeastarCdrPort As String
    Private _yeastarCdrMeno As String
    Private _yeastarCdrHeslo As String
    ''' <summary>
    ''' Date field that holds Date.MinValue until a value is assigned or loaded.
    ''' </summary>
    Private _yeastarCdrPoslednyNacitanyZaznam As Date

End Class

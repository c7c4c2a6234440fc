Imports System.IO

''' <summary> Kde sa hľadá predvolený priečinok: spoločný pre všetkých, alebo vlastný pre používateľa. </summary>
Public Enum EnumDefDir
    Predvoleny = 0
    Sys = 0
    GlobalnyAdresar = 0
    NastaveniaFirmy = 0
    Usr = 1
    LokalnyAdresar = 1
    NastaveniaPouzivatela = 1
    ' Names other files of the program use for these members.
    Generel = Predvoleny
    Docs = Predvoleny
    Standard = Predvoleny
    SpecDir = Predvoleny
    Wcf = Predvoleny
    Server = GlobalnyAdresar
    Local = LokalnyAdresar
    ' The name Info.VyberDirDef starts from before the user picks (the default).
    Pl = Predvoleny
    ' Names other files of the program use for these members.
    LocAppData = Usr
    Šablóny = Predvoleny
    tDirZdroj = Predvoleny
    ' The shared place where the report templates lie.
    ReportTemplate = Predvoleny
    ' The user's own place (the second choice of the default-folder dialog).
    Ide_predplatneho = Usr
    ' Names other files use: the user's own place (local, user, AppData) or the shared one (the rest).
    eddSuDefDataTyp = Predvoleny
    DefData = Predvoleny
    DefaultData = Predvoleny
    Sablony = Predvoleny
    Data = Predvoleny
    Vytvorit = Predvoleny
    TempDir = Predvoleny
    Aplikacia = Predvoleny
    DefaultDir = Predvoleny
    Vzor = Predvoleny
    Temp = Predvoleny
    Sablon = Predvoleny
    Cesta = Predvoleny
    Substituujuci = Predvoleny
    RTF = Predvoleny
    Customization = Predvoleny
    angAdrPraRef = Predvoleny
    prvky = Predvoleny
    CommonData = Predvoleny
    Relativny = Predvoleny
    aplikacie = Predvoleny
    Vytvor = Predvoleny
    Export = Predvoleny
    Password = Predvoleny
    Original = Predvoleny
    eConfig = Predvoleny
    exe = Predvoleny
    AplikacnaData = Predvoleny
    tento_uzivatel = Usr
    DefSubDir = Predvoleny
    Templates = Predvoleny
    eTempEmail = Predvoleny
    TempReport = Predvoleny
    UserSup = Usr
    Pracovna = Usr
    TempDirectory = Predvoleny
    kVystupnyDir = Predvoleny
    ScanSource = Predvoleny
    AllUsers = Usr
    ZiadostMzdovePrispevky = Predvoleny
    App = Predvoleny
    Spolocny = Predvoleny
    eOut = Predvoleny
    Todensand = Predvoleny
    Docasny = Predvoleny
    eRepDir = Predvoleny
    [Custom] = Predvoleny
    TempRoot = Predvoleny
    eRaport = Predvoleny
    xTemp = Predvoleny
    Dokumenty = Predvoleny
    Lokalny = Usr
    AktualnaDir = Predvoleny
    SiteDir = Predvoleny
    AppDataAppDir = Usr
    KrajinyMeny = Predvoleny
    StareData = Predvoleny
    caSpecDir = Predvoleny
    BI = Predvoleny
    ToFox = Predvoleny
    Spolocne = Predvoleny
End Enum

''' <summary>
''' Cesty aplikácie. Všetky priečinky ležia pod Adresar (priečinok programu) okrem Temp
''' (pod dočasným priečinkom systému); vracajú sa s oddeľovačom na konci a pri prvom
''' použití sa vytvoria.
''' </summary>
Partial Public Class Cesty

    ''' <summary> Druhy predvolených priečinkov (podpriečinky pod Default). </summary>
    Public Enum eTypDefault
        Data
        AppDataSablony
        AppDefDir
        ' The reminders' RTF templates (041 SaldoUpomienky) lie where the mail merge reads its templates (AppDefDir).
        _SablonyRtf = AppDefDir
        Temp
        Sablony
        Exe
        DefaultDir
        GridColumns
        ' The name the grid panel saves its default columns' files under (read as GridColumns).
        DC = GridColumns
        ZoznamNastaveniaPivot
        DefSaund
        Wcf
        Reporty
        ' The name the report panel's layout manager uses for the report layouts' folder.
        Report = Reporty
        Other
        Pivot
        ZoznamNastaveniBIPivot
        ' The inventory-count report's own layouts' folder.
        ZostavaSpisanie
        ' The dashboards' layouts folder, and the one of layouts a user makes for himself.
        ReportyRozlozenia
        VzdanyUzivatel
        ' Further folders other files name; DefaultDir makes the folder from the name, so each has a value of its own.
        tdUser
        Tlac
        defFunkcneListyPamTlacenie
        FormNewEc_DefaultDir
        Dokumenty
        Exporty
        TlacSablonyDir
        DEFAULT_EXPORT
        NapovedaDir
        SablonyDoklady
        ZBvstup
        DOD_tExport
        ReportFiles
        XML_Consolidator_HB_2024
        Vyroba_TLA
        Excel_KT
        OBDALIOPdf
        eImport
        Def
        Import
        tmpFDF
        AGC_IMPORT_EXPORT
        Dotazniky
        System
        SuborTlace
        TempAppSun
        kAdrVykazy
        NastaveniaU
        Express
        Ulozenie_Priloh_SOLLATRA
        Priloha_XML
        TempDir
        Objekt
        Uzivatel
        SablonaCSV
        FormsXMLExport
        FormsXSD
        pdfs_sablony
        xmlsablony
        TempReporty
        eRegSAPI
        AplikacnaData
        Edit
        tmp
        Excel
        sprievodky
        DefaultEcosunTlac
        TempDirKam
        PolozkyTDG_vstupne_zostavy
        NmvsTlacovePacky
        Docasny_adresar
        DefaultTempDir
        TlacPDF
        TlacVystup
        TlacDocasna
        DefTlaceRep
        ExternyDir
        eReportDir
        Doklady
        dirTemp
        DefaultTmp
        Kalendarium
        InstalacnyAdr
        Danove_Krytie
        MySQL
        PoznamkaChk
        SablonyWFS
    End Enum

    Private Shared _exe As String

    Public Sub New()
    End Sub

    ''' <summary> Cesty pre dáta aplikácie (tie ležia pod priečinkom programu). </summary>
    Public Sub New(ByVal pAplikaciaData As Object)
        _aplikaciaData = pAplikaciaData
    End Sub

    Private ReadOnly _aplikaciaData As Object

    ''' <summary>
    ''' Priečinok dátových prostredí (ich zoznam, Settings, User): CestaDatoveProstredia z
    ''' Aplikacia.cfg, ak je zadaná, inak priečinok programu.
    ''' </summary>
    Public ReadOnly Property DatoveProstredia As String
        Get
            Dim cesta As String = Nothing
            If _aplikaciaData IsNot Nothing AndAlso _aplikaciaData.AplikaciaCfg IsNot Nothing Then cesta = CStr(_aplikaciaData.AplikaciaCfg.CestaDatoveProstredia)
            If String.IsNullOrEmpty(cesta) Then Return Adresar
            Return Retazce.AddBs(cesta)
        End Get
    End Property

    ''' <summary> Plná cesta k spustenému programu; nastavuje ju štart aplikácie. </summary>
    Public Property Exe As String
        Get
            If String.IsNullOrEmpty(_exe) Then Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, AppDomain.CurrentDomain.FriendlyName)
            Return _exe
        End Get
        Set(value As String)
            _exe = value
        End Set
    End Property

    ''' <summary> Priečinok programu. </summary>
    Public ReadOnly Property Adresar As String
        Get
            Return Retazce.AddBs(Path.GetDirectoryName(Path.GetFullPath(Exe)))
        End Get
    End Property

    Private Shared Function Priecinok(ByVal ParamArray pCasti As String()) As String
        Dim cesta As String = Retazce.AddBs(Path.Combine(pCasti))
        Subory.AdresarKontrolaVytvor(cesta, True)
        Return cesta
    End Function

    ''' <summary> Dočasný priečinok aplikácie. </summary>
    Public ReadOnly Property Temp As String
        Get
            Return Priecinok(Path.GetTempPath, "ObneDor")
        End Get
    End Property

    ''' <summary> Priečinok logov. </summary>
    Public ReadOnly Property LogDir As String
        Get
            Return Priecinok(Adresar, "Log")
        End Get
    End Property

    ''' <summary> Priečinok nastavení (rozloženia okien) všetkých používateľov. </summary>
    Public ReadOnly Property Settings As String
        Get
            Return Priecinok(Adresar, "Settings")
        End Get
    End Property

    ''' <summary> Priečinok nastavení jedného používateľa. </summary>
    Public ReadOnly Property SettingsUzivatel(ByVal pLogin As String) As String
        Get
            Return Priecinok(Settings, pLogin)
        End Get
    End Property

    ''' <summary> Priečinok záloh nastavení. </summary>
    Public ReadOnly Property SettingsZalohy As String
        Get
            Return Priecinok(Adresar, "SettingsZalohy")
        End Get
    End Property

    ''' <summary> Priečinok súborov jedného používateľa. </summary>
    Public ReadOnly Property UserUzivatel(ByVal pLogin As String) As String
        Get
            Return Priecinok(Adresar, "User", pLogin)
        End Get
    End Property

    ''' <summary> Koreň zdrojov projektu (súbory .resx); v nasadení je to priečinok programu. </summary>
    Public Function DefaultDirProject() As String
        Return Adresar
    End Function

    ''' <summary>
    ''' Predvolený priečinok daného druhu: Default\druh\ pri programe, ten istý pre spoločný (Sys)
    ''' aj lokálny (Usr, LocAppData), takže predvolené súbory dodané s programom sa nájdu pre oba.
    ''' </summary>
    Public Function DefaultDir(ByVal pTyp As eTypDefault, ByVal pKde As EnumDefDir) As String
        Return Priecinok(Adresar, "Default", NazovHodnoty(pTyp))
    End Function

End Class

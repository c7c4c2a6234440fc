Imports System.IO
Imports System.Reflection
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo

''' <summary>
''' Shared per-application state: installation flags, update and settings paths, the enabled
''' modules and lazily built settings. Several members are Overridable hooks whose base versions
''' do nothing or return a default, for application-specific subclasses to replace.
''' </summary>
Public Class SpolocneAppData
    Implements IDisposable

#Region " Obecne premenne "

    ''' <summary>
    ''' Starts empty; indexing a key that was never added throws KeyNotFoundException, so use
    ''' TryGetValue where a format may be absent.
    ''' </summary>
    Public FormatDict As New Dictionary(Of eFormatField, String)

    Public ESW As Boolean

    ''' <summary>
    ''' Robíme ECB v aktuálnom roku.
    ''' </summary>
    ''' <remarks></remarks>
    Public RobimECB As Boolean = False

    ''' <summary>
    ''' Aplikačný objekt.
    ''' </summary>
    ''' <remarks></remarks>
    Public oAplikaciaData As AplikaciaData

    ''' <summary>
    ''' Ak true, znamena to ze pracujeme na niktovi neznamej instalacii, firme, na zakaznikovi ktorej ti z neznameho dovodu nechcu das informacie o tom, co robia.
    ''' Tento atribut sa zisti asi len v programatorskom prostredi, a znamena ze niekto robi na instalacii, o ktorej my nevieme.
    ''' </summary>
    ''' <remarks></remarks>
    Public JeNiektovDeme As Boolean = False

    ''' <summary>
    ''' Ak true, znamena to ze pracujeme na DemoKluci a teda je akakolvek zmena pre instalacie demo. - Tato varianta znamena ze ma niektori spracovatelia upravene sluzby
    ''' </summary>
    ''' <remarks></remarks>
    Public JeDemoKluc As Boolean = False

    Public JeDemoDovod As String = String.Empty

    ''' <summary>
    ''' Obsah informacie zadä PC o tom, kolko dni do vypršania skusobnej doby, pripadne o neuhradenej faktúre.
    ''' </summary>
    ''' <remarks></remarks>
    Public TextInfoDni As String = String.Empty

    ''' <summary>
    ''' Moduly zapnuté v rámci aplikácie.
    ''' </summary>
    ''' <remarks></remarks>
    Public Moduly As New AppModuly

    ''' <summary>
    ''' 0 = nezapisuje, 1 = zapisuje nejakeho probujuceho sa nového prihlasovateľa, 2 = zapisuje nového prihlasovateľa.
    ''' </summary>
    ''' <remarks></remarks>
    Public ZapisovalNoveho As Integer = 0

    ''' <summary>
    ''' Nastavuje skoro vzdy uvodnu databazu, ktora ma nastavenu aplikacia.
    ''' </summary>
    ''' <remarks></remarks>
    Public ConnectStringSun As String = String.Empty

    ''' <summary>
    ''' True ak prihlasovanie je z web servera.
    ''' </summary>
    ''' <remarks></remarks>
    Public JeWebApp As Boolean

    ''' <summary>
    ''' True ak ide o vývojovú verziu. (alfa a beta verzie RELEASE programu).
    ''' </summary>
    ''' <remarks>pouziva sa predovšetkým v MenuStrip/Help </remarks>
    Public JeVyvojovaVerzia As Boolean

#Region " Pomocne pre data "

#Region " Firma Zakazka - kod "


    ''' <summary>
    ''' True ak sa pripojujem na databázu WELNEDOR.
    ''' </summary>
    ''' <remarks></remarks>
    Public Welnedor As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu C&C
    ''' </summary>
    ''' <remarks></remarks>
    Public CC As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Pelnerel
    ''' </summary>
    ''' <remarks></remarks>
    Public Pelnerel As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu GW Obvafen.
    ''' </summary>
    ''' <remarks></remarks>
    Public OBVAFEN As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Melvavel.
    ''' </summary>
    ''' <remarks></remarks>
    Public Melvavel As Boolean
    ''' <summary>The build for the maker's own service desk: its administrators do not see the System menu.</summary>
    Public Bukna As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu DemoTest.
    ''' </summary>
    ''' <remarks></remarks>
    Public DemoTest As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Zaldera.
    ''' </summary>
    ''' <remarks></remarks>
    Public Zaldera As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Elektrospoj.
    ''' </summary>
    ''' <remarks></remarks>
    Public ES As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Zenrolia.
    ''' </summary>
    ''' <remarks></remarks>
    Public Zenrolia As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Dorlerix.
    ''' </summary>
    ''' <remarks></remarks>
    Public Dorlerix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Obdalio.
    ''' </summary>
    ''' <remarks></remarks>
    Public Obdalio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Nortevik.
    ''' </summary>
    ''' <remarks></remarks>
    Public Nortevik As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Kalibracia.
    ''' </summary>
    ''' <remarks></remarks>
    Public Kalibracia As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu KANAL.
    ''' </summary>
    ''' <remarks></remarks>
    Public Kanal As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Rennolor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Rennolor As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Dalveria
    ''' </summary>
    ''' <remarks></remarks>
    Public Dalveria As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Nortaria.
    ''' </summary>
    ''' <remarks></remarks>
    Public Nortaria As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Brarotor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Brarotor As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Garmedex.
    ''' </summary>
    ''' <remarks></remarks>
    Public Garmedex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Talverix.
    ''' </summary>
    ''' <remarks></remarks>
    Public Talverix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Personalna agentura.
    ''' </summary>
    ''' <remarks></remarks>
    Public PersonalnaAgentura As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Sydarix.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sydarix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Pravnik.
    ''' </summary>
    ''' <remarks></remarks>
    Public Pravnik As Boolean

    ''' <summary>Switches of other customers' installations that the windows read (off unless set).</summary>
    Public Bachorik As Boolean
    Public Avecan As Boolean
    Public Mipek As Boolean
    Public FarbyLux As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Dalteren.
    ''' </summary>
    ''' <remarks></remarks>
    Public Dalteren As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu ElraRel.
    ''' </summary>
    ''' <remarks></remarks>
    Public ElraRel As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu SG.
    ''' </summary>
    ''' <remarks></remarks>
    Public SG As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Schvalzenmebex.
    ''' </summary>
    ''' <remarks></remarks>
    Public SchvalZenmebex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Skus.
    ''' </summary>
    ''' <remarks></remarks>
    Public Skus As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Telvinor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Telvinor As Boolean

    ' Further installations other files test for: True when connected to that customer's database
    ' (set like the flags above; False elsewhere).
    Public Xerox As Boolean
    Public AsTrading As Boolean
    Public Feva As Boolean
    Public RapidPS As Boolean
    Public TelneFen As Boolean
    Public SelriNix As Boolean
    Public ElveNix As Boolean
    Public Neografia As Boolean
    Public Jalrivo As Boolean
    Public Tglobal As Boolean
    Public Sylania As Boolean
    Public DALBEZO As Boolean
    Public Marie As Boolean
    Public Torvenex As Boolean
    Public Livonec As Boolean
    Public Elba As Boolean
    Public Samtek As Boolean
    Public Turer As Boolean
    Public Pecyn As Boolean
    Public OUSA As Boolean
    Public Spoma As Boolean
    Public Slosmat As Boolean
    Public DPMK As Boolean
    Public Pilex As Boolean
    Public Doxx As Boolean
    Public Monso As Boolean
    Public Aloss As Boolean
    Public BRATAVIK As Boolean
    Public LcPartners As Boolean
    Public Kozovy As Boolean
    Public Reex As Boolean
    Public Toth As Boolean
    Public Agria As Boolean
    Public LantaRo As Boolean
    Public Ridar As Boolean
    Public OverNZ As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu EvvevioSaldo.
    ''' </summary>
    ''' <remarks></remarks>
    Public EvvevioSaldo As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu MelreZo.
    ''' </summary>
    ''' <remarks></remarks>
    Public MelreZo As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Cyreza.
    ''' </summary>
    ''' <remarks></remarks>
    Public Cyreza As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Welbenex.
    ''' </summary>
    ''' <remarks></remarks>
    Public Welbenex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Oil
    ''' </summary>
    ''' <remarks></remarks>
    Public Oil As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Norlazo.
    ''' </summary>
    ''' <remarks></remarks>
    Public Norlazo As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Terminal.
    ''' </summary>
    ''' <remarks></remarks>
    Public Terminal As Boolean

    ''' <summary>
    ''' True ak sa pripojujem databáze verzie  VTZ.
    ''' </summary>
    ''' <remarks></remarks>
    Public Vtz As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu verzie UTZ.
    ''' </summary>
    ''' <remarks></remarks>
    Public Utz As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Atb.
    ''' </summary>
    ''' <remarks></remarks>
    Public Atb As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Zaldenia.
    ''' </summary>
    ''' <remarks></remarks>
    Public Zaldenia As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  RALRAREX.
    ''' </summary>
    ''' <remarks></remarks>
    Public RALRAREX As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Velvovio.
    ''' </summary>
    ''' <remarks></remarks>
    Public Velvovio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Basler.
    ''' </summary>
    ''' <remarks></remarks>
    Public Basler As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Obvofen.
    ''' </summary>
    ''' <remarks></remarks>
    Public Obvofen As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  ElneNex.
    ''' </summary>
    ''' <remarks></remarks>
    Public ElneNex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Valretor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Valretor As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Alsario do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Alsario As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Wood do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Wood As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Tormero do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Tormero As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Prima Drogerie do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public PrimaDrogeria As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Weltavia do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Weltavia As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  TallaFen do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Tallafen As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Zalsania do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Zalsania As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  MinoVio do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public MinoVio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Fenvaria do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Fenvaria As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Dobrota do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Dobrota As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Alnovel do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Alnovel As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Obsalia do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Obsalia As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  WelvaTor do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public WelvaTor As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  OTallatra do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Tallatra As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Sytemex do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sytemex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Alderio do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Alderio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  JLR do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public JLR As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Drarolin do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Drarolin As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  TS do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public TS As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Torneria do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Torneria As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Benzol do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Benzol As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Kaktus do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Kaktus As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  PlotySkala do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public PlotySkala As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Norrarix do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Norrarix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Cech do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Cech As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Pulz do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Pulz As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Obrirex do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Obrirex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Beltarel do XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Beltarel As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Sysaren XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sysaren As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Agua XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Agua As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Krupa XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Krupa As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Pririlio XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Pririlio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  QUABEDOR XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public QUABEDOR As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Melnebex XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Melnebex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  AldeRix XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public AldeRix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  AldeRixOffline XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public AldeRixOffline As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Miverio XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Miverio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Drararo XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Drararo As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Elektrosystemy XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Elektrosystemy As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Belrelin XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Belrelin As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Elvetra XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Elvetra As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Galrafen XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Galrafen As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Dallevio XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Dallevio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Cyralio XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Cyralio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Tortatix XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Tortatix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Allero XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Allero As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  VeldeTro XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public VeldeTro As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Dalberel XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Dalberel As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  MelroNix XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public MelroNix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Mellafen XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Mellafen As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Welsalio XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Welsalio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Bratetra XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Bratetra As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Telbevel XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Telbevel As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Obrarel XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Obrarel As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Velneza XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Velneza As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Pelvino XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Pelvino As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Rak XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Rak As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Valdemex XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Valdemex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  MelvoRo XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public MelvoRo As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Liberty XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Liberty As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  ObroLia XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public ObroLia As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Dali XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Dali As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Quavazo XPO.
    ''' </summary>
    ''' <remarks></remarks>
    Public Quavazo As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Evraren
    ''' </summary>
    ''' <remarks></remarks>
    Public Evraren As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  GARNOTIX
    ''' </summary>
    ''' <remarks></remarks>
    Public Garnotix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Roofing
    ''' </summary>
    ''' <remarks></remarks>
    Public Roofing As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  MNP
    ''' </summary>
    ''' <remarks></remarks>
    Public MNP As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu  Access
    ''' </summary>
    ''' <remarks></remarks>
    Public Access As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Dranoto
    ''' </summary>
    ''' <remarks></remarks>
    Public Dranoto As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Evdafen
    ''' </summary>
    ''' <remarks></remarks>
    Public Evdafen As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Galratro
    ''' </summary>
    ''' <remarks></remarks>
    Public Galratro As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Rallevik
    ''' </summary>
    ''' <remarks></remarks>
    Public Rallevik As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Evvevio
    ''' </summary>
    ''' <remarks></remarks>
    Public Evvevio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Obrefen
    ''' </summary>
    ''' <remarks></remarks>
    Public Obrefen As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Evmevia
    ''' </summary>
    ''' <remarks></remarks>
    Public Evmevia As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Dates
    ''' </summary>
    ''' <remarks></remarks>
    Public Dates As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Galvovik
    ''' </summary>
    ''' <remarks></remarks>
    Public Galvovik As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Renvinia
    ''' </summary>
    ''' <remarks></remarks>
    Public Renvinia As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Baz
    ''' </summary>
    ''' <remarks></remarks>
    Public Baz As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu MemoryLog
    ''' </summary>
    ''' <remarks></remarks>
    Public MemoryLog As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu ZenvoLor
    ''' </summary>
    ''' <remarks></remarks>
    Public ZenvoLor As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu SOLLEREN
    ''' </summary>
    ''' <remarks></remarks>
    Public SOLLEREN As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu NextTeam
    ''' </summary>
    ''' <remarks></remarks>
    Public NextTeam As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Jaldebex
    ''' </summary>
    ''' <remarks></remarks>
    Public Jaldebex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Float
    ''' </summary>
    ''' <remarks></remarks>
    Public Float As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Duty
    ''' </summary>
    ''' <remarks></remarks>
    Public Duty As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu, kde nie je potrebne testovat pre kazdy thread, ci uz nastavenia z web.config aj user.config boli nacitane, alebo nie, (teda nemusia sa nacital)
    ''' </summary>
    ''' <remarks></remarks>
    Public NoThreadSettings As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Obdario
    ''' </summary>
    ''' <remarks></remarks>
    Public Obdario As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Brimedor
    ''' </summary>
    ''' <remarks></remarks>
    Public Brimedor As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Callato
    ''' </summary>
    ''' <remarks></remarks>
    Public Callato As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Test
    ''' </summary>
    ''' <remarks></remarks>
    Public Test As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu ZU
    ''' </summary>
    ''' <remarks></remarks>
    Public ZU As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Syrevan
    ''' </summary>
    ''' <remarks></remarks>
    Public Syrevan As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Ellarel
    ''' </summary>
    ''' <remarks></remarks>
    Public Ellarel As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu LorleLor
    ''' </summary>
    ''' <remarks></remarks>
    Public LorleLor As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu LBA
    ''' </summary>
    ''' <remarks></remarks>
    Public LBA As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Britetix
    ''' </summary>
    ''' <remarks></remarks>
    Public Britetix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Quatavia
    ''' </summary>
    ''' <remarks></remarks>
    Public Quatavia As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Pelmevex
    ''' </summary>
    ''' <remarks></remarks>
    Public Pelmevex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Talbeto
    ''' </summary>
    ''' <remarks></remarks>
    Public Talbeto As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Agrosklad
    ''' </summary>
    ''' <remarks></remarks>
    Public AgroSklad As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu ZenleTix
    ''' </summary>
    ''' <remarks></remarks>
    Public ZenleTix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Evtevo
    ''' </summary>
    ''' <remarks></remarks>
    Public Evtevo As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Fenix
    ''' </summary>
    ''' <remarks></remarks>
    Public Fenix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Calvoro
    ''' </summary>
    ''' <remarks></remarks>
    Public Calvoro As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu GarneLin
    ''' </summary>
    ''' <remarks></remarks>
    Public GarneLin As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu DraneTec
    ''' </summary>
    ''' <remarks></remarks>
    Public DraneTec As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu TaltaRio
    ''' </summary>
    ''' <remarks></remarks>
    Public TaltaRio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Jalmevia
    ''' </summary>
    ''' <remarks></remarks>
    Public Jalmevia As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Velvorix
    ''' </summary>
    ''' <remarks></remarks>
    Public Velvorix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu GLS
    ''' </summary>
    ''' <remarks></remarks>
    Public GLS As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Zalletec
    ''' </summary>
    ''' <remarks></remarks>
    Public Zalletec As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Selranor
    ''' </summary>
    ''' <remarks></remarks>
    Public Selranor As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Valravio
    ''' </summary>
    ''' <remarks></remarks>
    Public Valravio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu PBS
    ''' </summary>
    ''' <remarks></remarks>
    Public PBS As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Lanrebex
    ''' </summary>
    ''' <remarks></remarks>
    Public Lanrebex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Torrirel
    ''' </summary>
    ''' <remarks></remarks>
    Public Torrirel As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Torbevan
    ''' </summary>
    ''' <remarks></remarks>
    Public Torbevan As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Prineren
    ''' </summary>
    ''' <remarks></remarks>
    Public Prineren As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Velvovik
    ''' </summary>
    ''' <remarks></remarks>
    Public Velvovik As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Autovrakovisko
    ''' </summary>
    ''' <remarks></remarks>
    Public Autovrakovisko As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu ElvaVio
    ''' </summary>
    ''' <remarks></remarks>
    Public ElvaVio As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Qualatra
    ''' </summary>
    ''' <remarks></remarks>
    Public Qualatra As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu selridex
    ''' </summary>
    ''' <remarks></remarks>
    Public selridex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu AZ_prvotny_import_sklad
    ''' </summary>
    ''' <remarks></remarks>
    Public AZ_prvotny_import_sklad As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu AZ_prvotny_import_fakt
    ''' </summary>
    ''' <remarks></remarks>
    Public AZ_prvotny_import_fakt As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu AZ
    ''' </summary>
    ''' <remarks></remarks>
    Public AZ As Boolean


    ''' <summary>
    ''' True ak sa pripojujem na databázu Autoservis
    ''' </summary>
    ''' <remarks></remarks>
    Public PelraVia As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Obrarel Centrala 
    ''' </summary>
    ''' <remarks></remarks>
    Public ObrarelCentrala As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu PELVIRA 
    ''' </summary>
    ''' <remarks></remarks>
    Public Pelvira As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Plastik 
    ''' </summary>
    ''' <remarks></remarks>
    Public Plastik As Boolean


    ''' <summary>
    ''' True ak sa pripojujem na databázu DorronorDorronor 
    ''' </summary>
    ''' <remarks></remarks>
    Public DorronorDorronor As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu DorronorPZ 
    ''' </summary>
    ''' <remarks></remarks>
    Public DorronorPZ As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Teammate .
    ''' </summary>
    ''' <remarks></remarks>
    Public Teammate As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Wellalor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Wellalor As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Lanrevex.
    ''' </summary>
    ''' <remarks></remarks>
    Public Lanrevex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Daldavan.
    ''' </summary>
    ''' <remarks></remarks>
    Public Daldavan As Boolean


    ''' <summary>
    ''' True ak sa pripojujem na databázu Efn.
    ''' </summary>
    ''' <remarks></remarks>
    Public Efn As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Sler.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sler As Boolean


    ''' <summary>
    ''' True ak sa pripojujem na databázu Syreza.
    ''' </summary>
    ''' <remarks></remarks>
    Public Syreza As Boolean


    ''' <summary>
    ''' True ak sa pripojujem na databázu Lantelor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Lantelor As Boolean


    ''' <summary>
    ''' True ak sa pripojujem na databázu Obbelix.
    ''' </summary>
    ''' <remarks></remarks>
    Public Obbelix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu LorreRex.
    ''' </summary>
    ''' <remarks></remarks>
    Public LorreRex As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu SOF.
    ''' </summary>
    ''' <remarks></remarks>
    Public SOF As Boolean


    ''' <summary>
    ''' True ak sa pripojujem na databázu AVM.
    ''' </summary>
    ''' <remarks></remarks>
    Public AVM As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Garbetro.
    ''' </summary>
    ''' <remarks></remarks>
    Public Garbetro As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Sollabex.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sollabex As Boolean

    ''' <summary>
    ''' True ak sa povoluje zobrazovat QRKod platby v ShopCre.. a ShopObj.. na PC ESW je to default false.
    ''' </summary>
    ''' <remarks></remarks>
    Public PovolShopQrKodPlatby As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Valbevik
    ''' </summary>
    ''' <remarks></remarks>
    Public Valbevik As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Ralletix
    ''' </summary>
    ''' <remarks></remarks>
    Public Ralletix As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu INŠTALAČKA Timber
    ''' </summary>
    ''' <remarks></remarks>
    Public Timber As Boolean

    ''' <summary>
    ''' True ak sa pripojujem na databázu Sezam
    ''' </summary>
    ''' <remarks></remarks>
    Public Sezam As Boolean

    ''' <summary>
    ''' True ak sa chceme pri importe objednavok vyhodit kvokoli a vratit exception
    ''' </summary>
    ''' <remarks></remarks>
    Public DebugVybavObjednavky As Boolean

    ''' <summary>
    ''' True ak sa zakaze default zapuzdrenie do try catch pri importoch
    ''' </summary>
    ''' <remarks></remarks>
    Public NerobTryCatchPriImporte As Boolean

    ''' <summary>
    ''' True ak na instalačke vypnut handlovať konverzie
    ''' </summary>
    ''' <remarks></remarks>
    Public VypniKonverziePriStarte As Boolean

    ''' <summary>
    ''' True ak sa registruje demo eFaktúry botom.
    ''' </summary>
    ''' <remarks></remarks>
    Public eFakturaDemoRegistraciaBot As Boolean

#End Region


    ''' <summary>
    ''' True ak sa pripisuje chceme po prihlaseni pouzivatelovi co ma objednane nove v Ticket Core
    ''' </summary>
    ''' <remarks></remarks>
    Public Ticket As Boolean = False

    ''' <summary>
    ''' Login meno uzivatela na ticket
    ''' </summary>
    ''' <remarks></remarks>
    Public TicketUser As String

    ''' <summary>
    ''' Login zodpovedneho uzivatela na ticket
    ''' </summary>
    ''' <remarks></remarks>
    Public TicketZodpovedny As String

    ''' <summary>
    ''' Ticket profil
    ''' </summary>
    ''' <remarks></remarks>
    Public TicketProfile As String

    ''' <summary>
    ''' Do ktoreho dna ticketu ma byt hotove
    ''' </summary>
    ''' <remarks></remarks>
    Public TicketDokoncene As String

    ''' <summary>
    ''' Zapisovat potvrdene objednavky do ticketu, ak zapisujeme vsetko nastavi sa na TRUE
    ''' </summary>
    ''' <remarks></remarks>
    Public ZapisDefault As Boolean

    ''' <summary>
    ''' Odkaz na serializator ciselnikov Dynamic.
    ''' </summary>
    ''' <remarks></remarks>
    Public SortOrderRowCiselnik As SortOrderRowSerializer

    Private _obneDorDat As Boolean

    ''' <summary>
    ''' Ak je pravdivá priznávam sa, že pracujem priamo v databáze ObneDor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ObneDorDat() As Boolean
        Get
            Return Me._obneDorDat
        End Get
        Set(ByVal Value As Boolean)
            Me._obneDorDat = Value
        End Set
    End Property

    Private _RokyDat As Boolean

    Public Property RokyDat() As Boolean
        Get
            Return Me._RokyDat
        End Get
        Set(ByVal Value As Boolean)
            Me._RokyDat = Value
        End Set
    End Property

    ''' <summary>
    ''' Cesta k adresaru so zdrojovymi DLL.
    ''' </summary>
    ''' <remarks></remarks>
    Public CestaZdrojaDLL As String

    Public NenacitavajEsteOpravnenia As Boolean = True

    Public NoSecurityCriteria As Boolean = True

#Region "Mali by byt globalne premenne"

    ''' <summary>
    ''' ceelková verzia dát
    ''' </summary>
    ''' <remarks></remarks>
    Public PotrebnaVerziaDat As Integer = 1

    ''' <summary>
    ''' Vyziadaa konverzia (EKONTROLA alebo EKONVERZIA)
    ''' </summary>
    ''' <remarks></remarks>
    Public VyziadanaKonverzia As Integer = 0

    ''' <summary>
    ''' Celkova konverzia (nahodna alebo forcovana)
    ''' </summary>
    ''' <remarks></remarks>
    Public CelkovaKonverzia As Integer = 0

    ''' <summary>
    ''' Ak je nastavená na TRUE pri štarte aplikácie sa dáta vždy skonvertujú.
    ''' </summary>
    ''' <remarks></remarks>
    Public KonvertujVzdy As Boolean = False

#End Region

#End Region

#End Region

#Region " Pomocne pre system "

    ''' <summary>
    ''' Operacny Language ID.(MAMY BASETEXT)
    ''' </summary>
    ''' <remarks></remarks>
    Public OperationLang As Integer = 0

    ''' <summary>
    ''' Nazov aplikacie.
    ''' </summary>
    ''' <remarks></remarks>
    Public NazovAplikacie As String = String.Empty

    ''' <summary>
    ''' Skratka aplikacie.
    ''' </summary>
    ''' <remarks></remarks>
    Public SkratkaAplikacie As String = String.Empty

    ''' <summary>
    ''' Meno setup suboru v protokole upgradu.
    ''' </summary>
    ''' <remarks></remarks>
    Public SetupFileUpd As String = String.Empty

    ''' <summary>
    ''' Protokol, ktorý je potrebné upgradovať.
    ''' </summary>
    ''' <remarks></remarks>
    Public HistoriaXmlUpd As String = String.Empty

    ''' <summary>
    ''' Protokol, ktorý je potrebné upgradovať.
    ''' </summary>
    ''' <remarks></remarks>
    Public HistoriaXmlUpdAlfa As String = String.Empty

    ''' <summary>
    ''' Meno setup suboru v protokole upgradu.
    ''' </summary>
    ''' <remarks></remarks>
    Public SetupFileUpg As String = String.Empty

    ''' <summary>
    ''' Meno setup suboru v protokole upgradu.
    ''' </summary>
    ''' <remarks></remarks>
    Public SetupFileUpgBeta As String = String.Empty


    ''' <summary>
    ''' Protokol, ktorý je potrebné upgradovať.
    ''' </summary>
    ''' <remarks></remarks>
    Public HistoriaXmlUpg As String = String.Empty

    ''' <summary>
    ''' Protokol, ktorý je potrebné upgradovať.
    ''' </summary>
    ''' <remarks></remarks>
    Public HistoriaXmlUpgBeta As String = String.Empty

    ''' <summary>
    ''' Subor s ktorym sa porovnava ci existuje upgrade.
    ''' </summary>
    ''' <remarks></remarks>
    Public UpgradeXml As String = String.Empty

    ''' <summary>
    ''' Subor s ktorym sa porovnava ci existuje upgrade.
    ''' </summary>
    ''' <remarks></remarks>
    Public UpgradeXmlBeta As String = String.Empty

    ''' <summary>
    ''' Protokol, ktorý je potrebné upgradovať.
    ''' </summary>
    ''' <remarks></remarks>
    Public UpdateXml As String = String.Empty

    ''' <summary>
    ''' Protokol, ktorý je potrebné upgradovať.
    ''' </summary>
    ''' <remarks></remarks>
    Public UpdateXmlAlfa As String = String.Empty

    ''' <summary>
    ''' Adresa na stiahnutie suborov.
    ''' </summary>
    Public wwwDownload As String = "http://www.productsite.example/download"

    ''' <summary>
    ''' Aktualna cesta ku DocCesta prostrediu
    ''' </summary>
    ''' <remarks></remarks>
    Public DocCesta As String = $"{ Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location)}\Doc"

    ''' <summary>
    ''' Verzia XML.
    ''' </summary>
    Public VerziaXml As String = String.Empty

    Public BolZvuk As Boolean = False

#End Region

    ''' <summary>
    ''' Ak Nothreads tak NEiniciujem timey nacitania, prenastavia, !nakup, !upgrade, vykonny stat
    ''' </summary>
    ''' <remarks></remarks>
    Public Property NoTimers As Boolean

    ''' <summary>
    ''' Cache for CestaZDatProstr; an empty value means it has not been computed yet.
    ''' </summary>
    Private _CestaZDatProstr As String

    ''' <summary>
    ''' Overridable hook; the base version does nothing.
    ''' </summary>
    Public Overridable Sub DajPristupovePrava()
    End Sub

    ''' <summary>
    ''' Base version always returns False; subclasses override it.
    ''' </summary>
    Public Overridable Function PreverCiJeRokPrvy() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Cesta k nastaveniam aktualneho datoveho prostredia a uzivatela.
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property CestaZDatProstr() As String
        Get

            ' Computed only on a call where the cache is empty; later calls return the cached
            ' string. If the Settings fallback is cached because no user is logged in yet,
            ' that value stays and the per-user folder is not used afterwards.
            If String.IsNullOrEmpty(Me._CestaZDatProstr) Then
                ' Without application data nothing is cached, so a later call tries again.
                If oAplikaciaData IsNot Nothing Then
                    ' Fallback value, kept when no user is available.
                    Me._CestaZDatProstr = oAplikaciaData.Cesty.Settings
                    Dim lsCestaDat As String = String.Empty
                    ' The environment name is preferred; the database name is used only when
                    ' the name is empty, prefixed with "DB_" to tell the two kinds of folder
                    ' apart.
                    If Not String.IsNullOrEmpty(oAplikaciaData.AktualneDatoveProstredie.Nazov) Then
                        lsCestaDat = Retazce.KorektnyNazovSuboru(oAplikaciaData.AktualneDatoveProstredie.Nazov)
                    Else
                        lsCestaDat = "DB_" + Retazce.KorektnyNazovSuboru(oAplikaciaData.AktualneDatoveProstredie.Databaza)
                    End If

                    If Not String.IsNullOrEmpty(lsCestaDat) And
                       oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
                        Me._CestaZDatProstr = $"{oAplikaciaData.Cesty.Settings}{oAplikaciaData.AktualnyUzivatel.LoginMeno.Trim()}\{"_DatoveUdaje"}\{lsCestaDat}\"
                        ' The folder is created on first computation so callers can write into
                        ' it straight away.
                        If Not My.Computer.FileSystem.DirectoryExists(Me._CestaZDatProstr) Then My.Computer.FileSystem.CreateDirectory(Me._CestaZDatProstr)
                    End If
                End If
            End If

            Return Me._CestaZDatProstr
        End Get
    End Property

    Private _nastaveniaFw As NastaveniaFw
    Private ReadOnly _nastaveniaFwLock As New Object
    ''' <summary>
    ''' Nastavenia fw databazy, NG2 evolution, nastavenia z db na urovni proramtora
    ''' </summary>
    ''' <remarks>Podporuje aj lock</remarks>
    Public ReadOnly Property NastaveniaFw() As NastaveniaFw
        Get
            ' The lock makes concurrent threads share one NastaveniaFw instance instead of
            ' each building its own.
            SyncLock (Me._nastaveniaFwLock)
                ' Built from oAplikaciaData at first access, so oAplikaciaData must be set
                ' before then; later changes to it do not rebuild the settings.
                If Me._nastaveniaFw Is Nothing Then Me._nastaveniaFw = New NastaveniaFw(Me.oAplikaciaData)
                Return Me._nastaveniaFw
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property PovolitSpravovatStlpce() As Boolean
        Get

            Dim lPovolitSpravovatStlpce As Boolean = False

            ' Each ?. link yields Nothing if the data, the user or the permission entry is
            ' missing.
            Dim lPristupPovolitSpravovatStlpce As ePristup? = Me.oAplikaciaData?.AktualnyUzivatel?.AktualneOpravnenia("PovolitSpravovatStlpce")?.Pristup

            ' Comparing a Nothing Integer? gives a Nothing Boolean?, not False.
            Dim lPristupPovolitSpravovatStlcpe2 As Boolean? = CType(lPristupPovolitSpravovatStlpce, Integer?) = 1

            ' GetValueOrDefault maps Nothing to False, so only an access value of exactly 1
            ' grants the right; a missing permission denies it.
            If lPristupPovolitSpravovatStlcpe2.GetValueOrDefault Then lPovolitSpravovatStlpce = True

            Return lPovolitSpravovatStlpce
        End Get
    End Property

    ''' <summary>
    ''' Pristupove prava prihlaseneho pouzivatela.
    ''' </summary>
    ''' <remarks></remarks>
    Public PristupovePravaPouzivatela As PristupovePrava


    ''' <summary>
    ''' Physically removes from the database the objects XPO has marked deleted. The unit of
    ''' work is of type TypUow, created through a constructor taking AplikaciaData, so every
    ''' TypUow override must offer one or Activator throws MissingMethodException.
    ''' </summary>
    Public Sub TvrdePurgeDelete()
        Dim uow As UnitOfWorkSun = CType(Activator.CreateInstance(Me.TypUow, Me.oAplikaciaData), UnitOfWorkSun)
        Dim PurgeResult As DevExpress.Xpo.Helpers.PurgeResult = uow.PurgeDeletedObjects()
    End Sub

    ''' <summary>
    ''' Clears references that still point to deleted records; see DeleteZombies.
    ''' </summary>
    Private Sub UpratanieZombieZaznamov()
        Dim urat As New Data.DeleteZombies(Me.oAplikaciaData)
        urat.UrobUpratanie()
    End Sub

    ''' <summary>
    ''' Adds every DevExpress.*.dll in the top level of adresar whose path does not contain the
    ''' current version suffix. Subfolders are not scanned; each folder needs its own call.
    ''' </summary>
    Private Sub GetZoznamDll(AktualnaVerzia_DXDll As String, ByRef dictDxDll As Dictionary(Of String, String), adresar As String, ByRef malZle As Boolean)

        Dim lsaSubory() As String = ObneDor.Fw.Base.FastDirectoryEnumerator.GetFilesArray(adresar, "DevExpress.*.dll", SearchOption.TopDirectoryOnly)
        Dim lsFileName As String = String.Empty

        For Each subor As String In lsaSubory
            ' The path is upper-cased before the test, so a match needs the suffix in upper
            ' case as well.
            If Not subor.ToUpper.Contains(AktualnaVerzia_DXDll) Then
                lsFileName = Path.GetFileName(subor).Trim
                ' Keyed by bare file name: when the same name turns up in two folders, only
                ' the first path found is kept.
                If dictDxDll.ContainsKey(lsFileName) = False Then
                    dictDxDll.Add(lsFileName, subor)
                    ' Only ever set to True here, never reset, so the caller starts it at
                    ' False.
                    malZle = True
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Deletes DevExpress libraries of other versions from CestaZdrojaDLL and its sk subfolder
    ''' and returns a log text. Unless lbezKontroly is True, a control file per version keeps
    ''' the check from running twice. chybne is only ever set to True here, so the caller must
    ''' pass it in as False.
    ''' </summary>
    Public Function delOldDxDll(lbezKontroly As Boolean, ByRef chybne As Boolean) As String

        ' Suffix built from the version of the loaded XPO assembly; files carrying it are kept
        ' and all other DevExpress files are treated as outdated.
        Dim AktualnaVerzia_DXDll As String = ".V" & Fw.Data.AplikaciaData.Verzia.Projekt(GetType(DevExpress.Xpo.IDataLayer).Assembly.GetName, True)

        Dim lFile As IO.FileInfo
        Dim lsLog As String = String.Empty
        ' AddBs gives the folder a trailing backslash before file names are appended.
        Dim lsCestaZdrojaDLL As String = Retazce.AddBs(Me.CestaZdrojaDLL)
        ' One control file per version, so after a version change the name differs and the
        ' check runs again.
        Dim lsFileKontrola As String = $"{lsCestaZdrojaDLL}{ "DevExpress" & AktualnaVerzia_DXDll}.SunVersion"
        ' With lbezKontroly True the control file is ignored and the scan always runs.
        If lbezKontroly = False Then
            lFile = New IO.FileInfo(lsFileKontrola)
            ' An existing control file means this version was already checked; nothing is
            ' scanned or deleted.
            If lFile.Exists Then
                Return My.Resources.Nekontrolujem_kontrola_uz_preb & vbCrLf & lsFileKontrola
            End If
            lFile = Nothing
        End If

        lsLog = String.Empty

        'ak najdem nejaku inu verziu, vymazem ju, prehliadam adresar a jeho podadresar sk
        Dim dictDxDll As New Dictionary(Of String, String)
        Dim MaloZleteNazovySouboru As Boolean = False

        GetZoznamDll(AktualnaVerzia_DXDll, dictDxDll, lsCestaZdrojaDLL, MaloZleteNazovySouboru)
        ' The root folder is scanned first, so on a name clash only the root copy is recorded
        ' and deleted.
        GetZoznamDll(AktualnaVerzia_DXDll, dictDxDll, lsCestaZdrojaDLL & "sk\", MaloZleteNazovySouboru)

        ' True exactly when dictDxDll has entries.
        If MaloZleteNazovySouboru = True Then

            Dim lnPocetDeleted As Integer = 0
            Dim lnPocetDeletedChyba As Integer = 0
            For Each lsv As KeyValuePair(Of String, String) In dictDxDll
                lFile = New IO.FileInfo(lsv.Value)
                ' A file already gone between the scan and this point is skipped without a log
                ' entry.
                If lFile.Exists Then
                    Try
                        lFile.Delete()
                        lsLog += "Deleted: " & lsv.Key & vbCrLf
                        lnPocetDeleted += 1
                    Catch ex As Exception
                        ' A locked or protected file is only logged and counted; the loop goes
                        ' on with the remaining files.
                        lsLog += My.Resources.Chyba_pri_výmaze & lsv.Value & vbCrLf
                        lnPocetDeletedChyba += 1
                        chybne = True
                    End Try
                End If
                lFile = Nothing
            Next
            ' Puts the counts before the per-file lines; with 3 deleted and 1 failed the log
            ' starts "Poč.deleted: 3", "Poč.chybných: 1", then a line holding a single dot.
            lsLog = String.Format("Poč.deleted: {0}{1}Poč.chybných: {2}{1}.{1}{3}", lnPocetDeleted, vbCrLf, lnPocetDeletedChyba, lsLog)
        End If


        ' A header with the time and the kept version precedes the summary.
        lsLog = Now.ToString & vbCrLf & "Mimo verzii: DevExpress " & AktualnaVerzia_DXDll & vbCrLf & lsLog
        ' Whenever anything was found, the control file is rewritten with this log, even when
        ' lbezKontroly is True.
        If dictDxDll.Count > 0 Then
            lFile = New IO.FileInfo(lsFileKontrola)
            If lFile.Exists Then
                lFile.Delete()
            End If
            Subory.StrToFile(lsLog, lsFileKontrola, False, "")
        Else
            ' With nothing found the control file is written only in checked mode, and the
            ' caller gets the short message instead of the log.
            If lbezKontroly = False Then
                Subory.StrToFile(lsLog, lsFileKontrola, False, "")
            End If
            Return My.Resources.Nenašiel_som_staršie_verzie_De & AktualnaVerzia_DXDll
        End If

        Return lsLog
    End Function

    ''' <summary>
    ''' Vracia typ, ktorym sa konverzie vykonavaju.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable ReadOnly Property TypKonverzie() As Type
        Get
            ' Subclasses override this to supply their own conversion type.
            Return GetType(Konverzie)
        End Get
    End Property

    ''' <summary>
    ''' Urcuje typ UOW, implementovany jednotlivo v jednotlivych spracovateloch.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable ReadOnly Property TypUow() As Type
        Get
            ' Base unit-of-work type; overrides must keep a constructor taking AplikaciaData,
            ' since TvrdePurgeDelete and DeleteZombies create it through Activator.
            Return GetType(UnitOfWorkSun)
        End Get
    End Property


#Region "Polÿacky pre Nastavovanie databFaze a tabuliek v DevExpress"
    ''' <summary>
    ''' Overridable hook; the base version does nothing.
    ''' </summary>
    Public Overridable Sub NastavDaty()

    End Sub

#End Region

    ''' <summary>
    ''' Hlas serverovsky nastaveny web service UR pre jednotlive aplikacie (Esw, Vtz)
    ''' </summary>
    ''' <remarks></remarks>
    Private _eswWebServiceUrl As String = String.Empty

    ''' <summary>
    ''' Hlas serverovsky nastaveny web service URL adresu v zavislosti od toho, na ktorom serveri sa robi.
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property EswWebServiceUrl() As String
        Get
            ' Aplikacia.cfg may point the service elsewhere (e.g. at this machine).
            If Not String.IsNullOrEmpty(oAplikaciaData?.AplikaciaCfg?.EswWebServiceUrl) Then Return oAplikaciaData.AplikaciaCfg.EswWebServiceUrl
            ' Recomputed on every read, so a change of ObneDorDat takes effect at once.
            ' Running from Visual Studio selects the local endpoint only when ObneDorDat is
            ' False; ObneDorDat True always selects the internal endpoint.
            If Systemove.RunFromVS And Not Me.ObneDorDat Then
                _eswWebServiceUrl = "http://localhost:37441/EswMonitor.asmx"
            Else
                If Me.ObneDorDat Then
                    _eswWebServiceUrl = "http://192.168.1.205/eswmonitor/eswmonitor.asmx"
                Else
                    _eswWebServiceUrl = "http://dk.vendor.example/eswmonitor/eswmonitor.asmx"
                End If
            End If

            Return _eswWebServiceUrl
        End Get
    End Property

    ''' <summary>
    ''' Nastavuje sa false v momente, ked sa jedna o prvotne vytvaranie databazy - tam ak je true, tak nastava 
    ''' Length value does not match the length of the index
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ZamykanieZaznamov As Boolean

    ''' <summary>
    ''' Upozornuje na verziu ulozenu stlpcov pouzivatelom, aby nahodou sme sa nenacitali zlu
    ''' </summary>
    ''' <remarks></remarks>
    Public Property GridColumnVersion As String

    ''' <summary>
    ''' Posunuty rok.
    ''' </summary>
    ''' <remarks></remarks>
    Public PosunutyRok As Boolean

    Public Event InformujEvent(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

    ''' <summary>
    ''' Handlers always receive Cancel and Progress2 as False; both are passed ByVal, so a
    ''' handler cannot report a cancel back through them.
    ''' </summary>
    Public Sub Informuj(info1 As String, info2 As String, info3 As String, infoValue As Integer)
        RaiseEvent InformujEvent(info1, info2, info3, infoValue, False, False)
    End Sub

#Region "pomocne metody"
    ''' <summary>
    ''' Vrati pravdu pre typy aplikacii UTZ a VTZ.
    ''' </summary>
    ''' <param name="akaAplikaca"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DajNemeniaceTypyAplikacii(akaAplikaca As eAplikaciaTyp) As Boolean
        Dim lVystup As Boolean

        ' Or evaluates both comparisons; the result is True only for UTZ and VTZ.
        If akaAplikaca = eAplikaciaTyp.UTZ Or
           akaAplikaca = eAplikaciaTyp.VTZ Then
            lVystup = True
        Else
            lVystup = False
        End If

        Return lVystup
    End Function


    ''' <summary>
    ''' Urcuje, ze uz existuju vlastnosti novych stlpcov.
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property NoveStlpce() As Boolean
        Get
            ' Always True in this class.
            Return True
        End Get
    End Property
#End Region

#Region " IDisposable Support "

    ''' <summary>
    ''' The base version returns Nothing; callers must check for it unless a subclass overrides.
    ''' </summary>
    Public Overridable Function VytvorUOWPodlaRoka(in_AplikaciaData As AplikaciaData, in_Rok As String, in_AppTyp As eAplikaciaTyp, Optional lobdobie As String = "1") As UnitOfWorkSun
        Return Nothing
    End Function


    Protected Overridable Sub Dispose(disposing As Boolean)
        'Note:
        'We're not using finalizers, so there's no need for a Protected Sub Finalize()

        If Not Me.disposedValue Then
            If disposing Then
            End If

            ' Runs outside the disposing branch, so owned objects are released on the first
            ' Dispose call either way.
            If Me.Moduly IsNot Nothing Then
                Me.Moduly.Dispose()
                Me.Moduly = Nothing
            End If

            If Me.SortOrderRowCiselnik IsNot Nothing Then
                Me.SortOrderRowCiselnik.Dispose()
                Me.SortOrderRowCiselnik = Nothing
            End If

            'Uvolnenie pristupovych prav
            If Me.oAplikaciaData.SpolocneAppData.PristupovePravaPouzivatela IsNot Nothing Then
                ' Reached through oAplikaciaData, so oAplikaciaData must still be set when
                ' this object is disposed. The rights object is disposed but the field keeps
                ' its reference.
                Me.oAplikaciaData.SpolocneAppData.PristupovePravaPouzivatela.Dispose()
            End If
        End If

        ' Set on every call, so repeated Dispose calls skip the cleanup.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Private disposedValue As Boolean ' To detect redundant calls

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' No value is assigned, so the base version returns False; subclasses override it.
    ''' </summary>
    Public Overridable Function JeRocna(ci As DevExpress.Xpo.Metadata.XPClassInfo) As Boolean

    End Function

#End Region

End Class

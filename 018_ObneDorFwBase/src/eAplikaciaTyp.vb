Imports System.ComponentModel

Public Enum eAplikaciaTyp
    ''' <summary>
    ''' None is -1, so it stays distinct from All. All is 0 and is therefore the default of an unset
    ''' variable.
    ''' </summary>
    None = -1
    <Description("Všeobecné")> All = 0
    EcoSun = 10
    Oasis = 11
    Shop = 12
    Pu = 13
    Ju = 14
    Pam = 15
    Crm = 16
    Vtz = 17
    Esc = 18
    Du = 19
    Pro = 20
    Cmms = 21
    Utz = 22
    Melvavel = 30
    BI = 40
    Esw = 99
    WebEcoSun = 110
    Finstat = 200
    Monitor = 901
    ' Members used by part 029 (ObneDor.Fw.Data).
    Data = 1001
    oAplikacna = 1002
    SunStd = 1003
    Nedefinovana = 1004
    WindowServices = 1005
    Obnedor = 1006
    Vsetky = 1007
    Lokalne = 1008
    Sluzobne = 1009
    CommonDataBase = 1010
    Nezadané = 1011
    ' Members used by part 036 (ObneDor.Fw.Win).
    eApproky = 1101
    eApUctovnictvo = 1102
    Main = 1012
    Ecosun_Fw = 1013
    Core = 1014
    Aplikacia = 1015
    [Default] = 1016
    desktop = 1017
    ESHOP = 1018
    Fenrevel = 1019
    Fn = 1020
    Nadpisy = 1021
    NeurcenyModResSelneRixAdvanceDefault = 1022
    PlotySkala = 1023
    Sbk = 1024
    Ucto = 1025
    Web = 1026
    ' Modules the windows framework names (values above the existing ones, unique).
    ' A window's ModulLock left unset (Nothing, 0) is the one bXtraForm takes as no module lock.
    Nedefinovany = All
    Teho = 2001
    TechnickeZhodnotenie = 2002
    InfoLic = 2003
    CRMAnalyza = 2004
    Analyza = 2005
    Dochadzka = 2006
    KurenskyServis = 2007
    Doprava = 2008
    Spedicia = 2009
    Servis = 2010
    Sklad = 2011
    Obchod = 2012
    PersonalVyhodnotenieStredneVyhodnotenie = 2013
    PersonalVyhodnotenieUzemneVyhodnotenie = 2014
    PersonalKompetencnyModel = 2015
    Nakup = 2016
    GC = 2017
    ' Names the main window and the shell of 036 use for the modules above.
    NEDEF = None
    Null = None
    Nedefinovane = Nedefinovana
    ' The main window's default ModulLock for the windows it opens: no module lock, as Nedefinovany.
    Neurcene = Nedefinovany
    PAMAG = Pam
    PROF = Pro
    VYROB_PU = Pu
    JUZ = Ju
    TOVAR_VTZ = Vtz
    TOVAR_UTZ = Utz
    TOVO = Shop
    REM_DMA = Du
    ' Further modules and tools the shell of 036 names (values above the existing ones, unique).
    eApPROSTRED = 2018
    eApCMS = 2019
    eApAktifiko = 2020
    eApNemocnica = 2021
    Konzola = 2022
    Kancelaria = 2023
    Projekt = 2024
    VzdialenyTermin = 2025
    EstorneNastroje = 2026
    Menu = 2027
    ScanProduct35 = 2028
    KonverziaRocnychDat = 2029
End Enum

''' <summary>
''' Values are grouped: 0-8 base methods, 11-81 All and Global variants, 101-701 Sys variants, and 901-903
''' settings scopes. Add new members inside their group.
''' </summary>
Public Enum eMailySposobOdoslania
    PodlaNastavenia = 0

    Smtp = 1

    Outlook = 2

    Redemption = 3

    Rebex = 4

    Google = 5

    Microsoft365 = 6

    NovyOutlook = 7

    Exchange = 8

    ''' <summary> Názov, pod ktorým nastavenia uvádzajú odosielanie cez Google. </summary>
    GoogleMail = 5

    '--------------------------------------------------------------

    SmtpAll = 11

    OutlookAll = 21

    RedemptionAll = 31

    RebexAll = 41

    GoogleAll = 51

    Microsoft365All = 52

    NovyOutlookAll = 61

    ' Global variants: the method taken from the global (shared) setting. They are not the All
    ' variants, so JeNovyOutlook gives False for NovyOutlookGlobal.
    SmtpGlobal = 12

    OutlookGlobal = 22

    RedemptionGlobal = 32

    GoogleMailGlobal = 53

    Microsoft365Global = 54

    NovyOutlookGlobal = 62

    ExchangeGlobal = 81

    '--------------------------------------------------------------
    SmtpSys = 101


    RebexSys = 401

    GoogleSys = 501

    Microsoft365Sys = 502

    NovyOutlookSys = 701

    ' The names the settings resolution uses for the Sys variants.
    SmtpSystem = SmtpSys
    GoogleMailSystem = GoogleSys
    Microsoft365System = Microsoft365Sys
    NovyOutlookSystem = NovyOutlookSys

    '--------------------------------------------------------------

    PodlaNastaveniaGlobal = 901
    PodlaNastaveniaPouzivatel = 902
    PodlaNastaveniaSystem = 903
    ' Names other files use: Outlook (MAPI), SMTP, Gmail, or a way of sending that takes the method from the settings (default, automatic, in the background, directly, ...).
    JeDostupnyNaPozadi = PodlaNastavenia
    Prostredie_PC = PodlaNastavenia
    Automat = PodlaNastavenia
    Predvolene = PodlaNastavenia
    OutlookMAPI = Outlook
    RovnoVlaknoBezVybzvaniaDlgZosobSpravou = PodlaNastavenia
    Postova_schrankia = PodlaNastavenia
    Automaticky = PodlaNastavenia
    Normalny = PodlaNastavenia
    priamoMapi = Outlook
    ObycajnyMail = PodlaNastavenia
    AutomatickySkontromPoradiTelaPredSSubory = PodlaNastavenia
    [Default] = PodlaNastavenia
    mapiExtern = Outlook
    Normal = PodlaNastavenia
    AutomatickyNaPozadi = PodlaNastavenia
    Mailom = PodlaNastavenia
    rovno_na_Server = PodlaNastavenia
    DialogNastaveniaMailu = PodlaNastavenia
    Asynchrone = PodlaNastavenia
    jednotlive = PodlaNastavenia
    Priamo = PodlaNastavenia
    Inline = PodlaNastavenia
    BezDat = PodlaNastavenia
    Koncept = PodlaNastavenia
    gMAIL = Google
    MailAutomaticky = PodlaNastavenia
    Merge = PodlaNastavenia
    RTFaAttachmenty = PodlaNastavenia
    sas = PodlaNastavenia
    defaultApp = PodlaNastavenia
    FORMULAR = PodlaNastavenia
    SmtpDirectSend = Smtp
    NewInstancia = PodlaNastavenia
    NespecifikovaneSmtp = Smtp
    Standard = PodlaNastavenia
    EmailovyKlient = PodlaNastavenia
    RALRAREX = PodlaNastavenia
    Synchro = PodlaNastavenia
    UzivatelskyProgram = PodlaNastavenia
    PouziHlavneTelo = PodlaNastavenia
    Elcomm_priamy_Asmtp = Smtp
    odoslatPostouPomocouPoternejSluzby = PodlaNastavenia
    odoslatPostouPriamo = PodlaNastavenia
    WebAppZaradNaServer = PodlaNastavenia
    Rovno = PodlaNastavenia
    NaMailServerovUlozMailAtachmenntyDoZostavAOdosli = PodlaNastavenia
    UserSettings = PodlaNastavenia
    Nastavenia = PodlaNastavenia
    OutlookOdoslat = Outlook
    Rychle = PodlaNastavenia
    Outlook_emailMessage = Outlook
    Priamy = PodlaNastavenia

End Enum

''' <summary>
''' Enumerations for the Windows client: import kind, print trigger and print-settings grouping,
''' tree levels, workflow shape and connector kinds, date ranges, mailing targets and bank account
''' parts. Members marked Browsable(False) can still be used in code but are hidden from property
''' grids. Many of them are aliases that reuse a visible member's value, so they add names without
''' adding cases. Description and Fw.Data.DescriptionEN attributes attach Slovak and English display
''' text to members. Members without explicit values number from 0 in declaration order, so
''' inserting or reordering members changes the values that get stored.
''' </summary>
Public Enum eImportType
    <System.ComponentModel.Description("Import zariadení a súvis. tabuliek")>
    Zariadenia
End Enum

''' <summary>
''' Implicit values run 0, 1, 2 in declaration order, so an unset variable reads as Všetky.
''' </summary>
Public Enum eTlacakZalozka
    Všetky
    Aktuálne
    Obľúbené
End Enum

''' <summary>
''' Nie is 0, so an unset field reads as Nie rather than as either of the other two states.
''' </summary>
Public Enum eOblubeneStav
    Nie
    Viditelny
    Skryty
End Enum

''' <summary>
''' The visible choices start at 1, so the default value 0 matches no member. The hidden members use
''' 10 to 28 plus the larger explicit values, which leaves 4 to 9 unused.
''' </summary>
Public Enum eTlacCezKlaves
    Klaves = 1
    AltPlusKlaves = 2
    Ziadny = 3
    <System.ComponentModel.Browsable(False)> Dopyt = 40 ' s18f: 002 ImportIneXmlMelneRio prints its document so (other version's name; a value of its own)
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> Ctrl = 10
    <System.ComponentModel.Browsable(False)> Shift = 11
    <System.ComponentModel.Browsable(False)> Shift_KlavesaS = 12
    <System.ComponentModel.Browsable(False)> Hlavny = 13
    <System.ComponentModel.Browsable(False)> Pridavny = 14
    <System.ComponentModel.Browsable(False)> PDF = 15
    <System.ComponentModel.Browsable(False)> TlacSubor = 16
    <System.ComponentModel.Browsable(False)> PredvolenaTlaclaren = 17
    <System.ComponentModel.Browsable(False)> RovnakaTlaclaren = 18
    <System.ComponentModel.Browsable(False)> NovaTlaclaren = 19
    <System.ComponentModel.Browsable(False)> Novy = 20
    <System.ComponentModel.Browsable(False)> Alebo = 21
    <System.ComponentModel.Browsable(False)> Bez = 22
    <System.ComponentModel.Browsable(False)> DokladPI = 23
    <System.ComponentModel.Browsable(False)> E_mailDodavatel = 24
    <System.ComponentModel.Browsable(False)> EditForm = 25
    <System.ComponentModel.Browsable(False)> ListForm = 26
    <System.ComponentModel.Browsable(False)> eTlacAltCtrl = 27
    <System.ComponentModel.Browsable(False)> eTlacNovy = 28
    ''' <summary>
    ''' Klavesa equals Klaves (1) and eTlacAlt equals AltPlusKlaves (2). Because two names share
    ''' each value, ToString or Enum.GetName may return either name, so only comparisons by value
    ''' are reliable.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Klavesa = Klaves
    <System.ComponentModel.Browsable(False)> eTlacAlt = AltPlusKlaves
    ' s18e: the print mode 002's ImportIneTxtKrosOmega prints its imported invoices with
    <System.ComponentModel.Browsable(False)> KROSOmega = 1850
End Enum

Public Enum eRezimPaneluStromKat
    Ciselnik
    Zaznam
    Filter
End Enum

Public Enum eAkeSaldo
    Saldo
    Úhrada
    Predpis
End Enum

''' <summary>
''' Values run 0 to 8 in groups of day, week and month, each ordered past, current, next. The
''' English text comes from DescriptionEN, while the identifier itself carries the Slovak name.
''' </summary>
Public Enum eDatumUloha
    <Fw.Data.DescriptionEN("Yesterday")> Včera
    <Fw.Data.DescriptionEN("Today")> Dnes
    <Fw.Data.DescriptionEN("Tomorrow")> Zajtra
    <Fw.Data.DescriptionEN("Last week")> MinulýTýždeň
    <Fw.Data.DescriptionEN("This week")> TentoTýždeň
    <Fw.Data.DescriptionEN("Next week")> BudúciTýždeň
    <Fw.Data.DescriptionEN("Last month")> MinulýMesiac
    <Fw.Data.DescriptionEN("This month")> TentoMesiac
    <Fw.Data.DescriptionEN("Next month")> BudúciMesiac
End Enum

Public Enum eKalendar
    <Fw.Data.DescriptionEN("None")> Nič
    <Fw.Data.DescriptionEN("Calendar")> Kalendar
    <Fw.Data.DescriptionEN("Form")> Formular
End Enum

''' <summary>
''' Nic = 3 is the value it would get anyway after VybranymPreOffline (2). The explicit number keeps
''' it at 3 even if members are inserted above it.
''' </summary>
Public Enum ePoslatMailing
    <Fw.Data.DescriptionEN("To selected")> Oznacenym
    <Fw.Data.DescriptionEN("To all")> Vsetkym
    <Fw.Data.DescriptionEN("To selected for offline")> VybranymPreOffline
    ' r5e: not sent (uPanelGridMailingZoznam)
    <Fw.Data.DescriptionEN("None")> Nic = 3
End Enum

Public Enum eCoDatUcet
    ucet
    precislo
    kodBanky
    iban
    BIC
End Enum

''' <summary>
''' Numbering starts at typ1 = 1, so typ2 to typ4 are 2 to 4 and 0 names no member.
''' </summary>
Public Enum eAkyTyp
    typ1 = 1
    typ2
    typ3
    typ4
End Enum

''' <summary>
''' Nedefinovane = -1 shifts the rest to PodlaGridu 0, Vlastne 1 and Nastavenia 2. A
''' zero-initialized variable therefore reads as PodlaGridu, not as Nedefinovane.
''' </summary>
Public Enum eGroupNastavenieTlace
    Nedefinovane = -1
    PodlaGridu
    Vlastne
    Nastavenia
    ' s17g002pd: 002's print parameter panels name their own kind (as 002's TlacakPFVparametre etc.: Vlastne); where a
    ' print starts: from the document panel = PodlaGridu, the rest is none of the three cases 014 tells apart
    <System.ComponentModel.Browsable(False)> ParametreOD = Vlastne
    <System.ComponentModel.Browsable(False)> OdberatelskeObjednavkyParamTlaPrt = Vlastne
    <System.ComponentModel.Browsable(False)> RozsahDatumData = Vlastne
    <System.ComponentModel.Browsable(False)> Fenrevel = Vlastne
    <System.ComponentModel.Browsable(False)> eDokladyVEVY = Vlastne
    <System.ComponentModel.Browsable(False)> Doklady = Vlastne
    <System.ComponentModel.Browsable(False)> Panel = PodlaGridu
    <System.ComponentModel.Browsable(False)> NoColumn = Nedefinovane
    <System.ComponentModel.Browsable(False)> NaFormulari = Nedefinovane
    <System.ComponentModel.Browsable(False)> _15_Vstupne = Nedefinovane
    <System.ComponentModel.Browsable(False)> NeplatiSa = Nedefinovane
    <System.ComponentModel.Browsable(False)> denne = Nedefinovane
    ' g003f: 003's print forms' names of where printing was started (another version's framework); none of them is one of
    ' the three cases 014 tells apart, so they are Nedefinovane here
    <System.ComponentModel.Browsable(False)> [Default] = Nedefinovane
    <System.ComponentModel.Browsable(False)> gMenu = Nedefinovane
    <System.ComponentModel.Browsable(False)> gntPanel = Nedefinovane
    <System.ComponentModel.Browsable(False)> Individual = Nedefinovane
    <System.ComponentModel.Browsable(False)> Je_Nezadane_Nic = Nedefinovane
    <System.ComponentModel.Browsable(False)> NAST_APLIK = Nedefinovane
    <System.ComponentModel.Browsable(False)> NeurceneAzNaServeri = Nedefinovane
    <System.ComponentModel.Browsable(False)> Paneltlac = Nedefinovane
    <System.ComponentModel.Browsable(False)> prazdne = Nedefinovane
    <System.ComponentModel.Browsable(False)> Rezim_Setup_vyber = Nedefinovane
    <System.ComponentModel.Browsable(False)> Rezim_Tlac = Nedefinovane
    <System.ComponentModel.Browsable(False)> Tlacidla = Nedefinovane
    <System.ComponentModel.Browsable(False)> TlacidlaVOknePrehladuNoveInakosti = Nedefinovane
    <System.ComponentModel.Browsable(False)> Pracovna = Nedefinovane ' s15 g003g: 003 TlacakVykazyZP, TlacakPracZmluvy
    <System.ComponentModel.Browsable(False)> tlacVObjekte = Nedefinovane
End Enum

Public Enum eNastavenieParamPrvku
    Globalne
    Pouzivatel
    Skupina
    Pocitac
End Enum

''' <summary>
''' Explicit values 0 to 6 keep each kind's number fixed whatever the declaration order.
''' </summary>
Public Enum ClassType
    KoniecOk = 0
    KoniecNo = 1
    Hlavny = 2
    Krok = 3
    NoKrok = 4
    KrokOk = 5
    Priloha = 6
End Enum

Public Enum ConnectorClassType
    StartConector = 0
    ZamietaciKonector = 1
    SchvalovaciKonector = 2
    Schvalene = 3
    Zamietnute = 4
    PrilohaKonektor = 5
End Enum

''' <summary>
''' Root is -1 and 0 names no member. The numbering has gaps and does not follow declaration order
''' (Cmms 17 comes after ParamTlace 18). Each member has its own value, so a value maps back to
''' exactly one name.
''' </summary>
Public Enum eTreeUroven
    Root = -1
    Aplikácia = 1
    Oasis = 2
    Pu = 3
    CrmPro = 4
    Pam = 5
    Esc = 6
    Ju = 7
    Vtz = 8
    Ine = 9
    Licencie = 10
    LicencieKey = 11
    GenerKey = 12
    Shoper = 13
    Melvavel = 14
    MobilneAplikacie = 15
    EcoSun = 16
    ParamTlace = 18
    Cmms = 17
    Utz = 19
    BI = 20
    Periferia = 21
    Nic = 959
    LicencieCrm = 120
    LicenciePro = 124
    LicencieVtz = 121
    LicencieEsc = 122
    LicenciePam = 123
    LicencieShop = 166
    LicencieMELVAVEL = 167
    LicencieBI = 174
    Vlastnafirma = 125
    viditelnostCRM = 133
    viditelnostPRO = 180
    viditelnostVTZ = 141
    viditelnostUTZ = 149
    viditelnostFENREVEL = 147
    VtzPrehliadky = 142
    VtzMerania = 158
    VtzSkolenia = 143
    VtzOsvedcenia = 144
    VtzSablonyVychodiskove = 145
    VtzSablonyPrevadzkove = 146
    UtzPrehliadky = 148
    LicencieFENREVEL = 168
    LicencieJU = 169
    LicenciePU = 170
    LicencieCMMS = 171
    LicencieUtz = 172
    CrmSpecialne = 173
    ProVyjazdy = 175
    CmmsUdrzba = 176
    ProOOPP = 403
    ProOsvedcenia = 404
    ProImportDocuX = 405
    FenrevelImportDocuX = 406
    ProSkolenia = 407
End Enum

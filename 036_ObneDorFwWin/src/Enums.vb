' Holds the shared enumerations and two plain structures that forms, grids, panels and imports
' pass to each other as mode, choice and result codes. Most enumerations pair a few base members
' with long lists of aliases. An alias set to a base member shares its number, so any comparison
' or Select Case branch on the base member also matches the alias. Names marked Browsable(False)
' mostly carry numbers of their own from 1000 up, and designer value lists leave them out, but
' they still compile, compare and parse normally. When several names share one number, ToString
' and Enum.GetName return one of them with no fixed choice, so code must compare by value and not
' by text.
Imports ObneDor.Fw.Data

''' <summary>
''' The base answers take 0 to 3, so a variable that is never assigned reads as Otazka. A check
''' against SaveAndClose (1) is False for ZavretUlzitZmeny (1001), even though both close the form
''' in the callers that use them.
''' </summary>
Public Enum eUkoncovanie
    Otazka = 0
    SaveAndClose = 1
    NoSaveAndClose = 2
    NerobNic = 3
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> eUloz = 1000
    <Global.System.ComponentModel.Browsable(False)> ZavretUlzitZmeny = 1001
    <Global.System.ComponentModel.Browsable(False)> Zavriet = 1002
End Enum
''' <summary>
''' Only two numbers exist here, because every alias equals either NotSaved (0) or Saved (1). OK,
''' Update, Uspesny and Ulozene all compare equal to Saved, and Notok, emNone, None and NieJe all
''' compare equal to NotSaved. A field that is never assigned reads 0, which is NotSaved.
''' </summary>
Public Enum eSaveStatus
    NotSaved = 0
    Saved = 1
    ' Further names other files use; each has a value of its own (none of the cases above).
    Ulozene = Saved
    NieJe = NotSaved
    OK = Saved
    Update = Saved
    Uspesny = Saved
    Notok = NotSaved
    emNone = NotSaved
    None = NotSaved
End Enum

''' <summary>
''' Nic (0) is the value of a variable that is never assigned. Enabled here is 1002 and has nothing
''' to do with OnOffTlac.Enabled (1): the two enums are separate types, and comparing them needs an
''' explicit conversion to Integer.
''' </summary>
Public Enum eUkoncovaciaTag
    Nic = 0
    Plus = 1
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> UkoncovaciaTag_1 = 1000
    <Global.System.ComponentModel.Browsable(False)> UkoncovaciaTag_2 = 1001
    <Global.System.ComponentModel.Browsable(False)> Enabled = 1002
End Enum

''' <summary>
''' VB identifiers allow accented letters, and ToString returns these names exactly as written,
''' accents included. Všetky (0) is the value of a variable that is never assigned.
''' </summary>
Public Enum eUlohyPodlaStavu
    Všetky = 0
    Nedokončené = 1
    Dokončené = 2
End Enum

''' <summary>
''' Nic (0) is the default value. The members from Novy to Posledny run 1 to 5 with no gaps. So a
''' range test such as value &gt;= Prvy And value &lt;= Posledny covers 2 to 5 and never includes
''' SchvalujemObjekt (1000).
''' </summary>
Public Enum enumCoRobit
    Nic = 0
    Novy = 1
    Prvy = 2
    Dalsi = 3
    Predosly = 4
    Posledny = 5
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> SchvalujemObjekt = 1000
End Enum

''' <summary>
''' The import codes are spaced as 0, 10, 30 and 40, not numbered in a row. ImportStepMzdy,
''' ImportDbfStepSoftware and ImportSTEP are all 40, so a single Select Case branch on ImportSTEP
''' handles all three. A variable that is never assigned holds 0, which is ImportJRS, Nic and
''' decImportDataziJRS at once.
''' </summary>
Public Enum enumFunkcieOkna
    ImportJRS = 0
    ImportSomi = 10
    ImportBWSoft = 30
    ImportSTEP = 40
    ' Names other files use for the imports above; Nic (the PAM menu's JRS import sets it) is the JRS import, Default has a value of its own.
    ImportStepMzdy = ImportSTEP
    <Global.System.ComponentModel.Browsable(False)> Nic = ImportJRS
    ImportSoMi1 = ImportSomi
    ImportDbfStepSoftware = ImportSTEP
    <Global.System.ComponentModel.Browsable(False)> [Default] = 101
    decImportDataziJRS = ImportJRS
    decImportDataziSomi = ImportSomi
    decImportDataziBWSoft = ImportBWSoft
End Enum

''' <summary>
''' There are four codes in a row from 0, so a variable that is never assigned is GridView.
''' </summary>
Public Enum enumTypSpravyStlpcov
    GridView = 0
    PivoGrid = 1
    Sablony = 2
    BIPrehlady = 3
End Enum

''' <summary>
''' No numbers are given, so Contact is 0 and Mail is 1 by position. Adding a member before Mail
''' would change what any stored number means.
''' </summary>
Public Enum OutlookDataType
    Contact
    Mail
End Enum

''' <summary>
''' Most aliases fold into the four base kinds. TextDrop is 3. WindowsFileDrop and ExternySubor are
''' 1. OutlookMail, Message, OutlookDropMielo and OutlookFileDrop are 2. None, Ziaden and ziadny are
''' 0. ExcelDrop, Dopyt, OnlyImages and StandardDrop take 1000 to 1003, so a Select Case over the
''' base kinds never matches them.
''' </summary>
Public Enum DropType
    NoDrop = 0
    File = 1
    Outlook = 2
    Text = 3
    ' Further names other files use; each has a value of its own (none of the cases above).
    None = NoDrop
    ''' <summary>
    ''' The brackets only escape the name Text, which VB also uses as a keyword in Option Compare
    ''' Text. TextDrop still equals 3.
    ''' </summary>
    TextDrop = [Text]
    OutlookFileDrop = Outlook
    WindowsFileDrop = File
    OutlookMail = Outlook
    OutlookDropMielo = Outlook
    <Global.System.ComponentModel.Browsable(False)> ExcelDrop = 1000
    Message = Outlook
    Ziaden = NoDrop
    ziadny = NoDrop
    <Global.System.ComponentModel.Browsable(False)> Dopyt = 1001
    <Global.System.ComponentModel.Browsable(False)> OnlyImages = 1002
    <Global.System.ComponentModel.Browsable(False)> StandardDrop = 1003
    ExternySubor = File
End Enum

''' <summary>
''' The five base modes are Novy 0, Oprava 1, Prezeranie 2, Kopia 3 and Vymaz 4. An EditMod that is
''' never assigned therefore reads as Novy, which is the new-record mode. Each of these numbers has
''' dozens of names, so any logging or branching must go by the number and never by the text that
''' ToString returns.
''' </summary>
Public Enum EditMod
    Novy = 0
    Oprava = 1
    Prezeranie = 2
    Kopia = 3
    ' Names other files of the program use for these members.
    Edit = Oprava
    ' Names other files of the program use for these members.
    Vymaz = 4
    showEditNode = Prezeranie
    ' Names other files use: copy, delete, new (insert, add), viewing (browse, show, read-only), editing (update, change); the rest are modes of their own.
    Insert = Novy
    [New] = Novy
    NovyZaznam = Novy
    emNovy = Novy
    eNovy = Novy
    eNew = Novy
    Add = Novy
    NovyObjekt = Novy
    emNew = Novy
    Zapis = Oprava
    Uprava = Oprava
    Browse = Prezeranie
    Update = Oprava
    View = Prezeranie
    NewRecord = Novy
    Pridanie = Novy
    NewMod = Novy
    New_ = Novy
    Copy = Kopia
    Zobraz = Prezeranie
    EditNew = Novy
    NewItem = Novy
    Editovat = Oprava
    Zmena = Oprava
    Opravit = Oprava
    Prehliadanie = Prezeranie
    EmPridaneDetail = Novy
    emView = Prezeranie
    Nove = Novy
    Opravny = Oprava
    eEdit = Oprava
    emEdit = Oprava
    Vloz = Novy
    Vymazat = Vymaz
    Duplikacia = Kopia
    Pridat = Novy
    NovyDoklad = Novy
    Zobrazenie = Prezeranie
    Duplikovat = Kopia
    citanie = Prezeranie
    ''' <summary>
    ''' Nový differs from Novy only by an accented letter, yet it is a separate member at 1000.
    ''' Passing Nový where Novy is tested selects no base mode at all.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> Nový = 1000
    <Global.System.ComponentModel.Browsable(False)> Pohlad = 1001
    NewObject = Novy
    <Global.System.ComponentModel.Browsable(False)> Create = 1002
    Change = Oprava
    Zobrazit = Prezeranie
    ZAPIS_OPRAVA = Oprava
    <Global.System.ComponentModel.Browsable(False)> Prechod = 1003
    emNovyZaznam = Novy
    EditData = Oprava
    EDM_New = Novy
    <Global.System.ComponentModel.Browsable(False)> Only_Read = 1004
    <Global.System.ComponentModel.Browsable(False)> Pridavanie = 1005
    mNovyZaznam = Novy
    Editacia = Oprava
    ''' <summary>
    ''' ReadOnly is a reserved word in VB, so the name needs brackets. The member equals Prezeranie
    ''' (2).
    ''' </summary>
    [ReadOnly] = Prezeranie
    _Edit = Oprava
    InsertDatabaze = Novy
    InitNew = Novy
    eNewMod = Novy
    NoveRiadky = Novy
    ZmenaZaznamu = Oprava
    <Global.System.ComponentModel.Browsable(False)> Storno = 1006
    Vytvorit = Novy
    ModEdit = Oprava
    <Global.System.ComponentModel.Browsable(False)> Normal = 1007
    Delete = Vymaz
    ViewData = Prezeranie
    NewSingleNoCommit = Novy
    <Global.System.ComponentModel.Browsable(False)> Vizual = 1008
    <Global.System.ComponentModel.Browsable(False)> None = 1009
    ZobrazitDokladVe = Prezeranie
    emDetail = Prezeranie
    NovyCopy = Kopia
    pridavaNovy = Novy
    emEditObject = Oprava
    IdemNovy = Novy
    <Global.System.ComponentModel.Browsable(False)> Schvalovanie = 1010
    yes_new = Novy
    <Global.System.ComponentModel.Browsable(False)> Zaznam = 1011
    ''' <summary>
    ''' EmEditovanieDetail equals Prezeranie (2), and so do EditDetail, EditDetailMod, NieEditDetail
    ''' and EditPrecitane. A test for Oprava (1) is therefore False for all of them.
    ''' </summary>
    EmEditovanieDetail = Prezeranie
    Adding = Novy
    <Global.System.ComponentModel.Browsable(False)> pridaj = 1012
    emKopia = Kopia
    <Global.System.ComponentModel.Browsable(False)> Clone = 1013
    EditObject = Oprava
    Modify = Oprava
    AddNew = Novy
    Kopirovat = Kopia
    NieEditDetail = Prezeranie
    EditDetailMod = Prezeranie
    <Global.System.ComponentModel.Browsable(False)> Modi = 1014
    Nova = Novy
    editNovy = Novy
    EditovanyZaznam = Oprava
    ''' <summary>
    ''' Unlike the other hidden names, this one shares Novy (0) instead of taking a number in the
    ''' 1000 range. It still compares equal to Novy.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> PridavanieRekordu = Novy
    NovyZaznamDoSkupiny = Novy
    <Global.System.ComponentModel.Browsable(False)> Existujuci = 1016
    Modif = Oprava
    ZobrazeniaGrid = Prezeranie
    Novy_zaznam = Novy
    UpdateObject = Oprava
    Added = Novy
    <Global.System.ComponentModel.Browsable(False)> Equals = 1017
    eModNovy = Novy
    eModKopia = Kopia
    EditPolozka = Oprava
    <Global.System.ComponentModel.Browsable(False)> ZaklPolozka = 1018
    <Global.System.ComponentModel.Browsable(False)> Pozerat = 1019
    VlozKopiu = Kopia
    KopiaObjektu = Kopia
    <Global.System.ComponentModel.Browsable(False)> PovolenyLen = 1020
    <Global.System.ComponentModel.Browsable(False)> Klon = 1021
    <Global.System.ComponentModel.Browsable(False)> Vizualizacia = 1022
    <Global.System.ComponentModel.Browsable(False)> Rozpracovany = 1023
    oInsert = Novy
    EditEnabledUse = Oprava
    EditModNew = Novy
    EditSingleNoCommit = Oprava
    <Global.System.ComponentModel.Browsable(False)> eDis = 1024
    <Global.System.ComponentModel.Browsable(False)> Query = 1025
    EditovatDokladVe = Oprava
    OpravitDoklad = Oprava
    NovyDokladZKopie = Kopia
    Opravovat = Oprava
    EditNewObject = Novy
    <Global.System.ComponentModel.Browsable(False)> Pridavaj = 1026
    <Global.System.ComponentModel.Browsable(False)> Koreguj = 1027
    EcZobrazit = Prezeranie
    ModNew = Novy
    <Global.System.ComponentModel.Browsable(False)> ModDuplicate = 1028
    REDIT = Oprava
    NewData = Novy
    cNovy = Novy
    <Global.System.ComponentModel.Browsable(False)> Read = 1029
    emNewObject = Novy
    NewObjekt = Novy
    EditObjekt = Oprava
    NewDefault = Novy
    NewStart = Novy
    EditStart = Oprava
    <Global.System.ComponentModel.Browsable(False)> HladamOpakovane = 1030
    <Global.System.ComponentModel.Browsable(False)> Aktualizacia = 1031
    <Global.System.ComponentModel.Browsable(False)> Pouzivatel = 1032
    PrezobrazenieHistorie = Prezeranie
    NovyEdit = Novy
    <Global.System.ComponentModel.Browsable(False)> Mazanie = 1033
    <Global.System.ComponentModel.Browsable(False)> Vkladanie = 1034
    eAddNew = Novy
    eEditParovyList = Oprava
    EditMod_1_Edit = Oprava
    EditMod = Oprava
    ''' <summary>
    ''' These two long names split apart. VytvaratNovyDetailAleboZvolHlavny is Novy (0), while
    ''' VytvaratNovyDetailIneVymazHlavny on the next line is Vymaz (4).
    ''' </summary>
    VytvaratNovyDetailAleboZvolHlavny = Novy
    VytvaratNovyDetailIneVymazHlavny = Vymaz
    <Global.System.ComponentModel.Browsable(False)> emApply = 1035
    EditPrecitane = Prezeranie
    emEditovat = Oprava
    InsertMod = Novy
    EmUpravy = Oprava
    mOpravaZaznamu = Oprava
    LenPrehliadanie = Prezeranie
    <Global.System.ComponentModel.Browsable(False)> Parameter = 1036
    <Global.System.ComponentModel.Browsable(False)> EM_Read = 1037
    eView = Prezeranie
    eNovyCopy = Kopia
    eZmena = Oprava
    emZobraz = Prezeranie
    EM_New = Novy
    Zmazat = Vymaz
    EmZobrazovacNovehoRiadku = Novy
    UpravaZaznamu = Oprava
    NovyZaznamBezParametra = Novy
    NewRec = Novy
    <Global.System.ComponentModel.Browsable(False)> Beh = 1038
    <Global.System.ComponentModel.Browsable(False)> Startup = 1039
    lENMNovy = Novy
    lENMvymazat = Vymaz
    oprav = Oprava
    <Global.System.ComponentModel.Browsable(False)> Link = 1040
    KopirovatZaznam = Kopia
    ZobrazenieData = Prezeranie
    <Global.System.ComponentModel.Browsable(False)> NastaveniaVzhladufiltra = 1041
    InsertBuffer = Novy
    EditDatabaze = Oprava
    EDM_Change = Oprava
    <Global.System.ComponentModel.Browsable(False)> AllOnlyRead = 1042
    emOprava = Oprava
    InplaceEdit = Oprava
    WithEditForm = Oprava
    REGEDIT = Oprava
    OpravitZaznam = Oprava
    <Global.System.ComponentModel.Browsable(False)> Search = 1043
    EditovanieRekordu = Oprava
    EditDetail = Prezeranie
    ViewDetail = Prezeranie
    <Global.System.ComponentModel.Browsable(False)> DisplayMod = 1044
    <Global.System.ComponentModel.Browsable(False)> PridajHodnotyXpo = 1045
    eEditEdit = Oprava
    <Global.System.ComponentModel.Browsable(False)> Populated = 1046
    <Global.System.ComponentModel.Browsable(False)> vPridavany = 1047
    NoveZaznamy = Novy
    pNovy = Novy
    New_Empty = Novy
    CreateNew = Novy
    <Global.System.ComponentModel.Browsable(False)> Standard = 1048
    EM_Novy = Novy
    <Global.System.ComponentModel.Browsable(False)> ManyToMany = 1049
    oNewNotContinueForm = Novy
    <Global.System.ComponentModel.Browsable(False)> pridavam = 1050
    TlacitkoNovy = Novy
    Newly = Novy
    ModProNovy = Novy
    <Global.System.ComponentModel.Browsable(False)> enExistingObject = 1051
    enNewObject = Novy
    eCopy = Kopia
    emNovyText = Novy
    ''' <summary>
    ''' ZobrazitNovy is Novy (0), while the next name, ZobrazitOpravu, is Prezeranie (2) and not
    ''' Oprava (1).
    ''' </summary>
    ZobrazitNovy = Novy
    ZobrazitOpravu = Prezeranie
    eEMZmena = Oprava
    <Global.System.ComponentModel.Browsable(False)> PrototypovanieDo = 1052
    ADD_VIEW = Novy
    modInsert = Novy
    <Global.System.ComponentModel.Browsable(False)> DalsiaPolozka = 1053
    EditNovyCopy = Kopia
    <Global.System.ComponentModel.Browsable(False)> eTlac = 1054
    <Global.System.ComponentModel.Browsable(False)> NoInicialized = 1055
    Prehliada = Prezeranie
    NewObj = Novy
    EditovatExistujuci = Oprava
    OpravaZaznamu = Oprava
    <Global.System.ComponentModel.Browsable(False)> ProtokolZD = 1056
    Nova_na_zaklade = Novy
    <Global.System.ComponentModel.Browsable(False)> [Select] = 1057
    <Global.System.ComponentModel.Browsable(False)> Print = 1058
    AppendNew = Novy
    EditControlsMinimal = Oprava
    <Global.System.ComponentModel.Browsable(False)> FDovnitr = 1059
    Angazmanovy = Novy
    <Global.System.ComponentModel.Browsable(False)> ImportFENREVEL = 1060
    AddEditRead = Novy
    edNovy = Novy
    NovyModalnyZaznam = Novy
    <Global.System.ComponentModel.Browsable(False)> ModNormalVNovom = 1061
    <Global.System.ComponentModel.Browsable(False)> ExistujuciObjekt = 1062
    cemNovy = Novy
    OnlyForView = Prezeranie
    EditOld = Oprava
    NewCopy = Kopia
    Show = Prezeranie
    edit_ = Oprava
    insert_ = Novy
    eAdd = Novy
    <Global.System.ComponentModel.Browsable(False)> Tlac = 1063
    eEditZaznamu = Oprava
    emUpravit = Oprava
    <Global.System.ComponentModel.Browsable(False)> Internal = 1064
    ZmenaObjektu = Oprava
    NoveZalozenie = Novy
    Opravovanie = Oprava
    <Global.System.ComponentModel.Browsable(False)> DialogOnly = 1065
    EditOnly = Oprava
    AddOnly = Novy
    ''' <summary>
    ''' AddOrEdit equals Novy (0), as AddEditRead does, so a check for Oprava is False for both.
    ''' </summary>
    AddOrEdit = Novy
    editStandard = Oprava
    InsertDoklBlok = Novy
    UpdateDoklBlok = Oprava
    ''' <summary>
    ''' EditModNone is Oprava (1), while the hidden None further up is 1009. The two names are not
    ''' interchangeable.
    ''' </summary>
    EditModNone = Oprava
    editmodSystemovy = Oprava
    EditPol2 = Oprava
    EditovatExistujuciObjekt = Oprava
    <Global.System.ComponentModel.Browsable(False)> Reading = 1066
    CopyMod = Kopia
    UpdateMod = Oprava
    emUprava = Oprava
    <Global.System.ComponentModel.Browsable(False)> emPrevzaty = 1067
    eModUpravit = Oprava
    CopyNew = Kopia
    EcNovy = Novy
    EcKopirovatNovy = Kopia
    EcZmena = Oprava
    ModView = Prezeranie
    <Global.System.ComponentModel.Browsable(False)> Append = 1068
    InternalEditACopyObjects = Kopia
    <Global.System.ComponentModel.Browsable(False)> INI = 1069
    CHILD_EDIT = Oprava
    EM_NewObject = Novy
    CopyData = Kopia
    <Global.System.ComponentModel.Browsable(False)> eRead = 1070
    Opravovaju_vypnuty = Oprava
    <Global.System.ComponentModel.Browsable(False)> Modal = 1071
    OtvorRezimPrezerania = Prezeranie
    OtvorRezimUpravy = Oprava
    edmInsert = Novy
    eReadonly = Prezeranie
    emInsert = Novy
    emCopy = Kopia
    elNovy = Novy
    eOprava = Oprava
    rim_Novy = Novy
    rim_Prehliadanie = Prezeranie
    OnlyEdit = Oprava
    emNova = Novy
    prezerat = Prezeranie
    InsertM = Novy
    <Global.System.ComponentModel.Browsable(False)> emLubovolny = 1072
    Edit_Insert = Novy
    enNovy = Novy
    enZobrazeni = Prezeranie
    emNewRecord = Novy
    New_CreateDoc = Novy
    ''' <summary>
    ''' Dopyt here is 1073, while DropType.Dopyt is 1001. The same name in two enums carries
    ''' unrelated numbers.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> Dopyt = 1073
    <Global.System.ComponentModel.Browsable(False)> NULS = 1074
    cIBA_Prezeraj = Prezeranie
    ''' <summary>
    ''' MasterDetail equals Prezeranie (2), so it takes the viewing branch wherever EditMod is
    ''' tested.
    ''' </summary>
    MasterDetail = Prezeranie
    vytvaranie_noveho = Novy
    <Global.System.ComponentModel.Browsable(False)> emLock = 1075
    emEditNovy = Novy
    <Global.System.ComponentModel.Browsable(False)> TlacPodlaAnalyzySql = 1076
    POR_NEW = Novy
    fmNovy = Novy
End Enum

''' <summary>
''' FindClick (0) is the value of a variable that is never assigned.
''' </summary>
Public Enum FindMode
    FindClick = 0
    Always = 1
End Enum

''' <summary>
''' This is a value type. Assigning it or passing it ByVal copies its three fields, but oDataTable
''' and View are references, so both copies work on the same DataTable and the same XPView.
''' </summary>
Public Structure ZoznamBIStru
    Public Nazov As String
    Public oDataTable As System.Data.DataTable
    Public View As DevExpress.Xpo.XPView
End Structure

''' <summary>
''' Because this is a structure, an item read from a List(Of TreeStruct) or an array element copied
''' to a variable is a copy. A change to one of its fields must be written back to the collection to
''' take effect.
''' </summary>
Public Structure TreeStruct
    Public Caption As String
    Public Name As String
    Public FormType As String
    Public GroupName As String
    Public GroupCaption As String
    Public ParentGroup As String
    Public ParentGroupLink As String
    Public Uroven As Integer
    Public IconIndex As Integer
    Public Key As String
    Public Favorit As Boolean
    Public textNadpis As String
    Public PovodnyNadpis As String
    Public TooltipText As String
    Public Typ As etypStruct
    Public rozlozenie As String
    Public OidZdroj As Guid 'OID vybraného dátumu v navigačnom strome
    Public TypApp As Base.eAplikaciaTyp
End Structure

''' <summary>
''' Numbering starts at 1, so a variable set to zero holds 0, which matches neither member and
''' prints as "0". Assign a member explicitly before use.
''' </summary>
Public Enum eKdeHladatDefSubor
    vNazve = 1
    vFileAndPath = 2
End Enum
''' <summary>
''' The base operations are 0 to 3, and Kopírovanie is the value of a variable that is never
''' assigned. Vymazavanie is 1000, so a test for Výmaz (3) misses it.
''' </summary>
Public Enum eTypOperacie
    Kopírovanie = 0
    Presun = 1
    Editácia = 2
    Výmaz = 3
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> Vymazavanie = 1000
End Enum


''' <summary>
''' The base set runs from -2 to 7, with AktualnyZaznam at 0, so a variable that is never assigned
''' means the current record. Only the base members carry a Description text. A lookup that reads
''' DescriptionAttribute through the name returned by ToString can land on an alias that has none,
''' because several names share each value.
''' </summary>
<Flags()>
Public Enum eAkeZaznamyGridu
    ''' <summary>
    ''' Bez záznamov nevzpracuje nič.
    ''' </summary>
    <ComponentModel.Description("Bez záznamov")>
    BezZaznamov = -2
    ''' <summary>
    ''' Tlačí zadané prázdné miesto.
    ''' </summary>
    <ComponentModel.Description("Žiadne")>
    Ziadne = -1
    ''' <summary>
    ''' Tlačí zadaný aktuálny záznam
    ''' </summary>
    <ComponentModel.Description("Aktuálny záznam")>
    AktualnyZaznam = 0
    ''' <summary>
    ''' Tlačí označené záznamy
    ''' </summary>
    <ComponentModel.Description("Vybrané záznamy")>
    OznaceneZaznamy = 1
    ''' <summary>
    ''' Tlačí všetky vzbraných záznamoch
    ''' </summary>
    <ComponentModel.Description("Všetky")>
    Vsetky = 2
    ''' <summary>
    ''' Tlačí záznamy pri ktorých je zaškrtnutá spoločná značka
    ''' </summary>
    <ComponentModel.Description("Spoločná značka (X)")>
    SpolocnaZnackaX = 3
    ''' <summary>
    ''' Tlačí záznamy pri ktorých je zaškrtnutá vlastná značka
    ''' </summary>
    <ComponentModel.Description("Vlastná značka (V)")>
    VlastnaZnackaX = 4
    ''' <summary>
    ''' Tlačí záznamy pri ktorých je zaškrtnutá spoločná a zároveň vlastná značka.
    ''' </summary>
    <ComponentModel.Description("Značka (X) aj značka (V)")>
    SpolocnaASucasneVlastnaZnackaX = 5
    ''' <summary>
    ''' Tlačí záznamy pri ktorých je zaškrtnutá spoločná alebo vlastná značka
    ''' </summary>
    <ComponentModel.Description("Značka (X) alebo značka (V)")>
    SpolocnaAleboVlastnaZnackaX = 6
    ''' <summary>
    ''' Tlačí vybraný záznam alebo aktuálny
    ''' </summary>
    <ComponentModel.Description("Vybrané záznamy alebo aktuálny")>
    OznaceneZaznamyAleboAktualnyZaznam = 7
    ' Names other files use: none, the current record, all (shown, filtered), marked with X, the selected ones; the rest are sets of their own.
    AktualnyZaznamGrid = AktualnyZaznam
    Oznacene = OznaceneZaznamy
    ZTohoZaznamu = AktualnyZaznam
    EditovanyDoklad = AktualnyZaznam
    Aky1 = Ziadne
    VsetkyZaznamyGrid = Vsetky
    Vybrane = OznaceneZaznamy
    OznaceneZaznamyOznacovacimStlpcomX = SpolocnaZnackaX
    ''' <summary>
    ''' OznaceneZaznamyOznacovacimStlpcomV is OznaceneZaznamy (1), not VlastnaZnackaX (4). Its X
    ''' counterpart on the line above is SpolocnaZnackaX (3).
    ''' </summary>
    OznaceneZaznamyOznacovacimStlpcomV = OznaceneZaznamy
    OznaceneRiadky = OznaceneZaznamy
    <Global.System.ComponentModel.Browsable(False)> AkeZaznamyGridu = 1000
    SelectovaneRiadky = OznaceneZaznamy
    Nedefinovane = Ziadne
    Ziaden = Ziadne
    <Global.System.ComponentModel.Browsable(False)> PracovnyPomer = 1001
    ' The journal print's "Aktuálny (vybrané záznamy)" (TlacakPuUctovnyPredpis prints the marked rows' documents).
    akeXZaznamov = AktualnyZaznam
    Sfokusovane_oznacene = AktualnyZaznam
    Vlastne_oznacene = OznaceneZaznamy
    Selected = OznaceneZaznamy
    eZOznaceneXkou = SpolocnaZnackaX
    RadioVybranyAleboOznaceny = OznaceneZaznamy
    Neuvedene = Ziadne
    ''' <summary>
    ''' ZaZobrazene, PodlaFiltrov, VsetkyBezFiltra, odfiltrovane and IbaVyfiltrovaneZaznamy are all
    ''' Vsetky (2). The value alone cannot tell a request for filtered rows from a request for
    ''' unfiltered ones.
    ''' </summary>
    ZaZobrazene = Vsetky
    PodlaFiltrov = Vsetky
    VsetkyBezFiltra = Vsetky
    Vsek = Vsetky
    VybraneObjekty = OznaceneZaznamy
    VybraneZaznamyGridu = OznaceneZaznamy
    <Global.System.ComponentModel.Browsable(False)> ZatvoreneVypnuteGrupovanie = 1003
    Empty = Ziadne
    <Global.System.ComponentModel.Browsable(False)> Samostatny_list = 1004
    VsetkyUloh = Vsetky
    VsetkyVynechanePriznakom = Vsetky
    <Global.System.ComponentModel.Browsable(False)> cePodpis = 1005
    <Global.System.ComponentModel.Browsable(False)> file = 1006
    <Global.System.ComponentModel.Browsable(False)> Tyzden = 1007
    <Global.System.ComponentModel.Browsable(False)> Faktura = 1008
    <Global.System.ComponentModel.Browsable(False)> Zakladne = 1009
    VsetkyOkremTlacak = Vsetky
    <Global.System.ComponentModel.Browsable(False)> _StandardneZaznamy = 1010
    <Global.System.ComponentModel.Browsable(False)> eLenZaskrtnute = 1011
    <Global.System.ComponentModel.Browsable(False)> eVybrate = 1012
    <Global.System.ComponentModel.Browsable(False)> PopPoVyber = 1013
    <Global.System.ComponentModel.Browsable(False)> KlucPrihlasenyToSubBez_ = 1014
    <Global.System.ComponentModel.Browsable(False)> Uctovanie = 1015
    <Global.System.ComponentModel.Browsable(False)> KlasifikacnyZaznam = 1016
    ''' <summary>
    ''' Nevybrany equals OznaceneZaznamy (1), the same value as Vybrane and Selected.
    ''' </summary>
    Nevybrany = OznaceneZaznamy
    <Global.System.ComponentModel.Browsable(False)> ocitane = 1017
    odfiltrovane = Vsetky
    <Global.System.ComponentModel.Browsable(False)> sucetSuma = 1018
    oznaceneUzivatelom = OznaceneZaznamy
    OznaceneVGride = OznaceneZaznamy
    All = Vsetky
    eVsetkyAleboJedenNevyhnutny = Vsetky
    Ziadne19 = Ziadne
    ZaznamyOznacene = OznaceneZaznamy
    ZaznamyVsetky = Vsetky
    <Global.System.ComponentModel.Browsable(False)> ZaznamyZaSparovanieMemo = 1019
    <Global.System.ComponentModel.Browsable(False)> aZoznamVybrate = 1020
    aIdeOznaceneX = SpolocnaZnackaX
    aIdeOznaceneOsobneUserom = OznaceneZaznamy
    <Global.System.ComponentModel.Browsable(False)> VstupMAMI = 1021
    A_Oznacene = OznaceneZaznamy
    <Global.System.ComponentModel.Browsable(False)> JedenZaznam = 1022
    focusRow = AktualnyZaznam
    <Global.System.ComponentModel.Browsable(False)> UkazZakaznikaKartu = 1023
    <Global.System.ComponentModel.Browsable(False)> Objednavka = 1024
    <Global.System.ComponentModel.Browsable(False)> agTlacVybrzaznamy = 1025
    Aktualny = AktualnyZaznam
    <Global.System.ComponentModel.Browsable(False)> len_zvolene_kurzorom = 1026
    iba_oznacene = OznaceneZaznamy
    <Global.System.ComponentModel.Browsable(False)> iba_moje = 1027
    eZOznacene = OznaceneZaznamy
    eVsetky = Vsetky
    eZOznaceneVkou = OznaceneZaznamy
    <Global.System.ComponentModel.Browsable(False)> SestavLikvidacnyList = 1028
    VsetkyBezOpakovani = Vsetky
    <Global.System.ComponentModel.Browsable(False)> DlgtTypTlace = 1029
    <Global.System.ComponentModel.Browsable(False)> ObjektyZoznamu = 1030
    <Global.System.ComponentModel.Browsable(False)> Ake_se_Zaškrtnuté = 1031
    Ake_sú_vyfiltrované = Vsetky
    VybraneZaznamy = OznaceneZaznamy
    <Global.System.ComponentModel.Browsable(False)> EditDetailZaznam = 1032
    VybranaSkupinaZaznamov = OznaceneZaznamy
    <Global.System.ComponentModel.Browsable(False)> AkeMnozstvoObjednane = 1033
    VybratVyfiltrovanie = Vsetky
    VybratVyfiltrovanie_Aj_Vybrane = Vsetky
    SoVybranimVTlaciSubore_id = OznaceneZaznamy
    IbaVyfiltrovaneZaznamy = Vsetky
    ako_vybrane = OznaceneZaznamy
    ako_aktualny_zaznam = AktualnyZaznam
    <Global.System.ComponentModel.Browsable(False)> ako_filter = 1034
    ako_vsetky = Vsetky
    <Global.System.ComponentModel.Browsable(False)> Manualne = 1035
    <Global.System.ComponentModel.Browsable(False)> FilteredTovary = 1036
    VsetkyGrid = Vsetky
    VybraneARozkliknute = OznaceneZaznamy
    <Global.System.ComponentModel.Browsable(False)> Sumar = 1037
    <Global.System.ComponentModel.Browsable(False)> Tie = 1038
    <Global.System.ComponentModel.Browsable(False)> VybratOznac = 1039
    VybratVsetko = Vsetky
    OznacVsetko = Vsetky
    <Global.System.ComponentModel.Browsable(False)> OznacVybrat = 1040
    <Global.System.ComponentModel.Browsable(False)> ZoznamVynechat = 1041
    ''' <summary>
    ''' This last alias equals SpolocnaZnackaX (3), the value shared with eZOznaceneXkou and
    ''' aIdeOznaceneX.
    ''' </summary>
    poslednaVybranaKolekciaZaznamovSelneRix = SpolocnaZnackaX
End Enum

''' <summary>
''' Preddefinovaná is 0 and Vlastná follows as 1 by position. A variable that is never assigned is
''' Preddefinovaná.
''' </summary>
Public Enum eSablonaTyp
    Preddefinovaná = 0
    Vlastná
End Enum

''' <summary>
''' After Enabled = 1, the members Disabled, NoVisible and Visible take 2, 3 and 4 by position.
''' Zapnute is 1, Vypnute and EnOff are 2, VisibleFalse is 3 and VisibleTrue is 4. Nic (0) is the
''' unassigned state.
''' </summary>
Public Enum OnOffTlac
    Nic = 0
    Enabled = 1
    Disabled
    NoVisible
    Visible
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> WaitingOnOn = 1000
    EnOff = Disabled
    Zapnute = Enabled
    Vypnute = Disabled
    VisibleFalse = NoVisible
    VisibleTrue = Visible
End Enum

''' <summary>
''' The numbers do not follow the order of declaration: Pokracuj is 1, VratTrue is 0 and VratFalse
''' is -1. An answer that is never assigned is therefore VratTrue, not Pokracuj. Normal, Cancel,
''' Zrus and Neulozit equal VratFalse, while OK, Yes, Ano and Ulozit equal Pokracuj.
''' </summary>
Public Enum OdpovedPredSaved
    Pokracuj = 1
    VratTrue = 0
    VratFalse = -1
    ' Names other files use: cancel the saving (return False), or go on saving; the rest are answers of their own.
    Cancel = VratFalse
    Zrus = VratFalse
    OK = Pokracuj
    Yes = Pokracuj
    <Global.System.ComponentModel.Browsable(False)> NeukladaťPoukH = 1000
    Zrusit = VratFalse
    OdvolajNastavenia = VratFalse
    Pokracovat = Pokracuj
    ONo_cancel = VratFalse
    OYes_continue = Pokracuj
    <Global.System.ComponentModel.Browsable(False)> UložPoukAkNjeChyba = 1001
    Dalej = Pokracuj
    Vyrieseny = Pokracuj
    Nezapisat = VratFalse
    Zapisat = Pokracuj
    ZrusitUlozenie = VratFalse
    NieOdpoved = VratFalse
    Ano = Pokracuj
    UlozitZaznam = Pokracuj
    AnoSave = Pokracuj
    EnabledSave = Pokracuj
    Normal = VratFalse
    Neulozit = VratFalse
    Ulozit = Pokracuj
End Enum

''' <summary>
''' Nedefinovany is -1, so a variable that is never assigned holds 0, which is Vyber and not
''' Nedefinovany. RelaciaM_N takes 2 by position. REZIM_NORMAL equals RelaciaM_N (2), while the
''' hidden Normal is 1007.
''' </summary>
Public Enum eFormRezim
    Nedefinovany = -1
    Vyber = 0
    Relacia1_N = 1
    RelaciaM_N
    ' Names other files use: not set, choosing (1:N, M:N, plain); the rest (view, edit, new, normal) are modes of their own.
    <Global.System.ComponentModel.Browsable(False)> Browse = 1000
    <Global.System.ComponentModel.Browsable(False)> Novy = 1001
    VyberCisleniky_1N = Relacia1_N
    VyberCisleniky_MN = RelaciaM_N
    <Global.System.ComponentModel.Browsable(False)> Insert = 1002
    <Global.System.ComponentModel.Browsable(False)> Edit = 1003
    <Global.System.ComponentModel.Browsable(False)> Prehliadanie = 1004
    VyberPolozky = Vyber
    <Global.System.ComponentModel.Browsable(False)> Zobrazenie = 1005
    Vyberovy = Vyber
    <Global.System.ComponentModel.Browsable(False)> Prezeranie = 1006
    <Global.System.ComponentModel.Browsable(False)> Normal = 1007
    BezRezimu = Nedefinovany
    <Global.System.ComponentModel.Browsable(False)> Adding = 1008
    <Global.System.ComponentModel.Browsable(False)> SeznamZaznamu = 1009
    ZobrazenieVyberu = Vyber
    <Global.System.ComponentModel.Browsable(False)> [readonly] = 1010
    Undefined = Nedefinovany
    <Global.System.ComponentModel.Browsable(False)> PREHLIADKA = 1011
    VyberCisleniky = Vyber
    <Global.System.ComponentModel.Browsable(False)> NovyZaznam = 1012
    [Select] = Vyber
    <Global.System.ComponentModel.Browsable(False)> Browser = 1013
    Katalogovat = Vyber
    REZIM_NORMAL = RelaciaM_N
    <Global.System.ComponentModel.Browsable(False)> Zobrazit = 1014
    <Global.System.ComponentModel.Browsable(False)> zobrazit_zaznam = 1015
    <Global.System.ComponentModel.Browsable(False)> DisplayOnly = 1016
    Multiselect = Vyber
    RezimVyber = Vyber
    <Global.System.ComponentModel.Browsable(False)> RE_EDITTABULKA = 1017
End Enum
''' <summary>
''' Only Nedefinovany has an explicit number (-1). The rest count on by position: Parent 0, Vyber 1,
''' ChildPanel 2, ChildEdit 3 and VyberMulti 4. A variable that is never assigned is therefore
''' Parent. Inserting a base member would shift every later number and every alias tied to it.
''' </summary>
Public Enum ePanelRezim
    Nedefinovany = -1
    Parent
    Vyber 'pre vyber
    ChildPanel 'Pre zobrazenie Childov
    ChildEdit
    VyberMulti
    ' Names other files use: choosing one or many records, a child panel, or the panel's own work (view, edit, new, detail, ...) as Parent.
    Edit = Parent
    Novy = Parent
    [ReadOnly] = Parent
    Clasicky = Parent
    PRDetail = Parent
    FormStatic = Parent
    Prehliadanie = Parent
    GridFiltr = Parent
    View = Parent
    PrezentacnyRezim = Parent
    [Select] = Vyber
    QueryEdit = Parent
    QueryNew = Parent
    VyberList = Vyber
    FreeRows = Parent
    VyberSCiselnikaSRadou = Vyber
    SearchGrid = Vyber
    MultiVyber = VyberMulti
    VyberViac = VyberMulti
    SingleStrana = Parent
    pr_pohlad = Parent
    Klasicky = Parent
    DizajnovyRezim = Parent
    Prechadzanie = Parent
    FormChild = ChildPanel
    VyberSpisu = Vyber
    PridavanieRekordu = Parent
    POR = Parent
    PorZam = Parent
    Editovanie = Parent
    Copy = Parent
    SelectByOid = Vyber
    VyberObject = Vyber
    Uprava = Parent
    masterRezim = Parent
    RezimMultiVyber = VyberMulti
    NAHLAD = Parent
    PREHLAD = Parent
    Menu = Parent
    VyberViacerych = VyberMulti
    VyberAPripadne = Vyber
    VyberDat = Vyber
    VyberOsnova = Vyber
    OdoberatelskyVyberZoznamu = Vyber
    VyberZoznamu = Vyber
    ZoznamKDatumu = Parent
    EvidenciaKDatumu = Parent
    Zobrazenie = Parent
    ReadOnlyEdit = Parent
    Modifikacia_kolekcia = Parent
    ServisnyRezim = Parent
    SubPriloha = Parent
    Rez_Krok_12mesiacov = Parent
    VyberStlpcov = Vyber
    Priloha = Parent
    NacitanieOznacenych = Parent
    FormaAkoGrid = Parent
    Child = ChildPanel
    JeListDetailList = Parent
    NULOVA_UROVEN = Nedefinovany
    UPR_multi_vyber = VyberMulti
    UPR_vyber = Vyber
    PorovnanieSpisov = Parent
    PlnyRezim = Parent
    DetailSpisu = Parent
    DuplikovanieRekordu = Parent
    EditovanieRekordu = Parent
    Standard = Parent
    Vyhladavanie = Parent
    JedenZaznam = Parent
    Insert = Parent
    Prirucka = Parent
    SlovenskoPoloha = Parent
    CisloDokladuX = Parent
    Detail = Parent
    Prezeranie = Parent
    Tree = Parent
    NONE = Nedefinovany
    SelectCopy = Vyber
    Opravovaci = Parent
    Upravy = Parent
    BezVolbyFiltra = Parent
    Protokol = Parent
    SelectByOidMulti = VyberMulti
    PrvyObjekt = Parent
    DlzkovyKlic = Parent
    DlzkovyVyber = Vyber
    PS_VYBER = Vyber
    Multi = VyberMulti
    RychlaZaskladnovacka = Parent
    Grid = Parent
    Rezim_Prehliadanie = Parent
    Nove = Parent
    SearchForm = Vyber
    Smazat = Parent
    Preview = Parent
    Hromadne_zmeny = Parent
    Vymaz = Parent
    Navrh = Parent
    Formular = Parent
    Utilita = Parent
    SelectForm = Vyber
    ePrNovy = Parent
    ePrEdit = Parent
    EnumvPrehlad = Parent
    ''' <summary>
    ''' MultyVyber equals Vyber (1), not VyberMulti (4), unlike MultiVyber and VyberViac.
    ''' </summary>
    MultyVyber = Vyber
    VyberDokladov = Vyber
    ZmenaPrehlad = Parent
    ZmenaKalkulacia = Parent
    eDataParent = Parent
    StromovaStruktura = Parent
    eNovy = Parent
    eEditovat = Parent
    PrazdnaEdit = Parent
End Enum

''' <summary>
''' PonuknutVyber (0) is the value of a variable that is never assigned, and the two tools are 1 and
''' 2.
''' </summary>
Public Enum eVzdialenaPomoc
    PonuknutVyber = 0
    UltraVNC = 1
    TeamViewer = 2


End Enum

''' <summary>
''' The documented kinds take 0 to 9 by position, from None to Other, so a value that is never
''' assigned is None. A test such as value &lt;= Other leaves out every name from 1000 up.
''' </summary>
Public Enum LauncherType
    ''' <summary>
    ''' Nespustil tento proces
    ''' </summary>
    None

    ''' <summary>
    ''' Windows Explorer
    ''' </summary>
    Explorer

    ''' <summary>
    ''' Command Prompt
    ''' </summary>
    Cmd

    ''' <summary>
    ''' Windows PowerShell 5.x
    ''' </summary>
    PowerShell

    ''' <summary>
    ''' PowerShell Core 6/7
    ''' </summary>
    Pwsh

    ''' <summary>
    ''' Windows Terminal
    ''' </summary>
    WindowsTerminal

    ''' <summary>
    ''' Legacy console (Host Process for Windows Tasks / conhost)
    ''' </summary>
    ConHost

    ''' <summary>
    ''' Visual Studio (devenv.exe)
    ''' </summary>
    VisualStudio

    ''' <summary>
    ''' Can attach to a console, but unknown shell
    ''' </summary>
    UnknownConsole

    ''' <summary>
    ''' Any other process
    ''' </summary>
    Other
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> AppWin = 1000
    <Global.System.ComponentModel.Browsable(False)> Rozpis = 1001
    <Global.System.ComponentModel.Browsable(False)> Schodzka = 1002
    <Global.System.ComponentModel.Browsable(False)> Reporty = 1003
    <Global.System.ComponentModel.Browsable(False)> RPZobraz = 1004
    <Global.System.ComponentModel.Browsable(False)> Objednavky = 1005
End Enum

''' <summary>
''' AktualnyRok (0) is the value of a variable that is never assigned.
''' Jednoduchy_prechod_do_noveho_roka is 2 and Reverzna is 3, sharing the numbers of their base
''' members. LabelControlPuvodnychSposob is set to Nic and so equals 1004. No member holds 1005, so
''' a value of 1005 prints as the number itself.
''' </summary>
Public Enum eRocnaSposob
    AktualnyRok = 0
    ZmenaObdobia = 1
    NasledujuciRok = 2
    ReverznaRocna = 3
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> InicializaciaRoka = 1000
    Jednoduchy_prechod_do_noveho_roka = NasledujuciRok
    Reverzna = ReverznaRocna
    <Global.System.ComponentModel.Browsable(False)> Nie = 1001
    <Global.System.ComponentModel.Browsable(False)> Aktualizacia = 1002
    <Global.System.ComponentModel.Browsable(False)> Inicializacia = 1003
    <Global.System.ComponentModel.Browsable(False)> Nic = 1004
    LabelControlPuvodnychSposob = Nic
    <Global.System.ComponentModel.Browsable(False)> AktualizaciaRokData = 1006
    <Global.System.ComponentModel.Browsable(False)> pRocna = 1007
    <Global.System.ComponentModel.Browsable(False)> PrepocetRoka = 1008
    <Global.System.ComponentModel.Browsable(False)> ZatvaranieRoka = 1009
    <Global.System.ComponentModel.Browsable(False)> Naozaj = 1010
    <Global.System.ComponentModel.Browsable(False)> AkoFENREVEL = 1011
    <Global.System.ComponentModel.Browsable(False)> AkoPU = 1012
    <Global.System.ComponentModel.Browsable(False)> AkoJU = 1013
End Enum

''' <summary>
''' Here the values are single bits (1, 2, 4) and can be combined. For example, Address Or Polozky
''' is 5, and (value And Polozky) &lt;&gt; 0 tests one bit. HasFlag(None) is True for every value,
''' so test None by equality with 0.
''' </summary>
<Flags()>
Public Enum DisabledUiControls
    None = 0
    Address = 1
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> DisabledCiastkovyAdresaDorucenia = 2
    <Global.System.ComponentModel.Browsable(False)> Polozky = 4
End Enum

''' <summary>
''' None (0) is the default. The three base buttons are 1 to 3 and every hidden name is 1000 or
''' above, so a test value &lt;= ExportNFiles selects only the base ones.
''' </summary>
Public Enum eIDTlacitka
    None = 0
    UlozDoPriloh = 1
    DajNazovExportFile = 2
    ExportNFiles = 3
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> PDF = 1000
    <Global.System.ComponentModel.Browsable(False)> Tlacit = 1001
    <Global.System.ComponentModel.Browsable(False)> Tlac = 1002
    <Global.System.ComponentModel.Browsable(False)> MasterTabulkaFormPlusAdresa = 1003
    <Global.System.ComponentModel.Browsable(False)> TlacNahlad = 1004
    <Global.System.ComponentModel.Browsable(False)> eZmazat = 1005
    <Global.System.ComponentModel.Browsable(False)> UlozDoPrilohy = 1006
    <Global.System.ComponentModel.Browsable(False)> _BtnTlacitPoc = 1007
    <Global.System.ComponentModel.Browsable(False)> Save = 1008
    <Global.System.ComponentModel.Browsable(False)> Export = 1009
    <Global.System.ComponentModel.Browsable(False)> Oblast = 1010
    <Global.System.ComponentModel.Browsable(False)> rb_RozvrhOdstavok = 1011
    <Global.System.ComponentModel.Browsable(False)> PrintBtn3 = 1012
    <Global.System.ComponentModel.Browsable(False)> Stlac = 1013
    <Global.System.ComponentModel.Browsable(False)> subNahladovy = 1014
    <Global.System.ComponentModel.Browsable(False)> VyberTlacZGridu = 1015
    <Global.System.ComponentModel.Browsable(False)> ePZobraz = 1016
    <Global.System.ComponentModel.Browsable(False)> cmdExcel = 1017
    <Global.System.ComponentModel.Browsable(False)> EditExport = 1018
    <Global.System.ComponentModel.Browsable(False)> TlacPr_Naspat = 1019
    <Global.System.ComponentModel.Browsable(False)> Tlacitko_Navrh = 1020
    <Global.System.ComponentModel.Browsable(False)> ID_VYTVOR = 1021
    <Global.System.ComponentModel.Browsable(False)> TlacitkoTlacitZostavy = 1022
End Enum

''' <summary>
''' Dashboard and File take 5 and 6 by position after Snap = 4. None (0) is the value of a variable
''' that is never assigned.
''' </summary>
Public Enum eTypSpracovania
    None = 0
    Pivot = 1
    Report = 2
    Pohlad = 3
    Snap = 4
    Dashboard
    File
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> KazdyDeklTovarOsobitneSkladoveDoklady = 1000
    <Global.System.ComponentModel.Browsable(False)> Pravidelny = 1001
    <Global.System.ComponentModel.Browsable(False)> Export = 1002
    <Global.System.ComponentModel.Browsable(False)> KartyExp = 1003
    <Global.System.ComponentModel.Browsable(False)> Minimalizovany = 1004
    <Global.System.ComponentModel.Browsable(False)> ObjImp = 1005
    <Global.System.ComponentModel.Browsable(False)> Organizacie = 1006
    <Global.System.ComponentModel.Browsable(False)> StavyObjExp = 1007
    <Global.System.ComponentModel.Browsable(False)> AllToys = 1008
    <Global.System.ComponentModel.Browsable(False)> SkladoveKarty = 1009
    <Global.System.ComponentModel.Browsable(False)> XMLExport_C_CarVipmart = 1010
    <Global.System.ComponentModel.Browsable(False)> T_elektronika = 1011
    <Global.System.ComponentModel.Browsable(False)> PodlaSluzby = 1012
    <Global.System.ComponentModel.Browsable(False)> spracovaniaFeed = 1013
    <Global.System.ComponentModel.Browsable(False)> TU_spracujStavyObjednavok = 1014
    <Global.System.ComponentModel.Browsable(False)> Generator = 1015
    <Global.System.ComponentModel.Browsable(False)> CenovePonukyExp = 1016
    <Global.System.ComponentModel.Browsable(False)> ObjektyExp = 1017
    <Global.System.ComponentModel.Browsable(False)> XML_CSV = 1018
    <Global.System.ComponentModel.Browsable(False)> BezSpracovania = 1019
    <Global.System.ComponentModel.Browsable(False)> Obce = 1020
End Enum

''' <summary>
''' The values are spaced as 0, 1, 2, 9 and 20, so they cannot serve as consecutive indexes.
''' UpdateAndShow (0) is the value of a variable that is never assigned.
''' </summary>
Public Enum eBiExcelFunkcia
    UpdateAndShow = 0
    UpdateOnly = 1
    Open = 2
    ResetToDefault = 9
    Parametre = 20
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> DefaultPodlaVlastDef = 1000
    <Global.System.ComponentModel.Browsable(False)> AktualizujBezPrehladu = 1001
    <Global.System.ComponentModel.Browsable(False)> OtvorVExceli = 1002
    <Global.System.ComponentModel.Browsable(False)> OtvorPreParametre = 1003
    <Global.System.ComponentModel.Browsable(False)> NewClick = 1004
    <Global.System.ComponentModel.Browsable(False)> UpdateKontingencnaOFF = 1005
    <Global.System.ComponentModel.Browsable(False)> BageziaSimple01 = 1006
    <Global.System.ComponentModel.Browsable(False)> NastaveniaDB = 1007
    <Global.System.ComponentModel.Browsable(False)> OpenKT = 1008
    <Global.System.ComponentModel.Browsable(False)> ExcelOdpovedne = 1009
    <Global.System.ComponentModel.Browsable(False)> OtvorExcel = 1010
    <Global.System.ComponentModel.Browsable(False)> VytvorExcel = 1011
    <Global.System.ComponentModel.Browsable(False)> Kratke_Tabulky = 1012
    <Global.System.ComponentModel.Browsable(False)> Obnovit_Data = 1013
    <Global.System.ComponentModel.Browsable(False)> Excel_Default = 1014
End Enum

''' <summary>
''' Numbering starts at 4, so zero, the value of a variable that is never assigned, matches no
''' member and has to be replaced with an explicit choice.
''' </summary>
Public Enum eTypTlaceCo
    TlacitZVyberom = 4
    TlacitPriamo = 5
    ExportTo = 6
End Enum

''' <summary>The choices of the grid's column menu (StruMenuPom.CoRobitTyp), as the menu builds them.</summary>
Public Enum eVolbyKontextoveho
    ''' <summary>
    ''' ParametreStlpca (0) is the value of a variable that is never assigned. The codes jump to 41,
    ''' 55, 77, 100 and 200, so they cannot serve as array indexes.
    ''' </summary>
    ParametreStlpca = 0
    ZmazatStlpec = 1
    ZmazatSumar = 2
    ResetColumns = 3
    SaveAsDefaultGridColumns = 4
    RestoreDefautGridColumns = 5
    ZrusitNastavenia = 6
    SaveAsDefaultGridColumnsInfoText = 41
    DC_SDF = 55
    SumarnyRiadok = 77
    ZobrazitNastavenia = 100
    VlastnostiStlpca = 200
End Enum

''' <summary>A panel option as stored (GridStatusBar): 1 shown, -1 hidden, 0 as the panel's mode decides.</summary>
Public Enum Moznosti
    ''' <summary>
    ''' Skryt is -1 and Zobrazit is 1, so the sign of the stored number tells hidden from shown.
    ''' Zero, the value of a variable that is never assigned, is Predvolene.
    ''' </summary>
    Skryt = -1
    Predvolene = 0
    Zobrazit = 1
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> Split = 1000
    <Global.System.ComponentModel.Browsable(False)> Contains = 1001
End Enum

''' <summary>What an item of the full-text result menu does: edit the found record, or go to it in its list.</summary>
Public Enum e_menutag
    ''' <summary>
    ''' A variable that is never set holds 0, which is editnode.
    ''' </summary>
    editnode = 0
    prejschodnaZaznam = 1
End Enum

Imports ObneDor.Fw.Data

''' <summary>
''' Otazka is 0, so an eUkoncovanie field that was never assigned reads as Otazka.
''' </summary>
Public Enum eUkoncovanie
    Otazka = 0
    SaveAndClose = 1
    NoSaveAndClose = 2
    NerobNic = 3
End Enum
Public Enum eSaveStatus
    NotSaved = 0
    Saved = 1
End Enum

Public Enum eUkoncovaciaTag
    Nic = 0
    Plus = 1
End Enum

Public Enum eUlohyPodlaStavu
    Všetky = 0
    Nedokončené = 1
    Dokončené = 2
End Enum

''' <summary>
''' Nic is 0, so an enumCoRobit that was never assigned reads as Nic.
''' </summary>
Public Enum enumCoRobit
    Nic = 0
    Novy = 1
    Prvy = 2
    Dalsi = 3
    Predosly = 4
    Posledny = 5
End Enum

Public Enum enumFunkcieOkna
    ImportJRS = 0
    ImportSomi = 10
    ImportBWSoft = 30
    ImportSTEP = 40
    ' Names other files use for the imports above; no function (Nic, Default) has a value of its own.
    ImportStepMzdy = ImportSTEP
    Nic = 100
    ImportSoMi1 = ImportSomi
    ImportDbfStepSoftware = ImportSTEP
    [Default] = 101
    decImportDataziJRS = ImportJRS
    decImportDataziSomi = ImportSomi
    decImportDataziBWSoft = ImportBWSoft
End Enum

Public Enum enumTypSpravyStlpcov
    GridView = 0
    PivoGrid = 1
    Sablony = 2
    BIPrehlady = 3
End Enum

Public Enum OutlookDataType
    Contact
    Mail
End Enum

Public Enum DropType
    NoDrop = 0
    File = 1
    Outlook = 2
    Text = 3
End Enum

''' <summary>
''' Novy is 0, so an EditMod left at its default reads as Novy, not Prezeranie.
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
End Enum

Public Enum FindMode
    FindClick = 0
    Always = 1
End Enum

''' <summary>
''' Assigning this Structure copies it, but every copy still points to the same DataTable and XPView
''' objects.
''' </summary>
Public Structure ZoznamBIStru
    Public Nazov As String
    Public oDataTable As System.Data.DataTable
    Public View As DevExpress.Xpo.XPView
End Structure

''' <summary>
''' Assigning a TreeStruct copies every field. Changing the copy leaves the stored entry as it was,
''' so a changed item has to be written back.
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
''' No member is 0, so a field that was never assigned holds a value that matches neither vNazve nor
''' vFileAndPath.
''' </summary>
Public Enum eKdeHladatDefSubor
    vNazve = 1
    vFileAndPath = 2
End Enum
Public Enum eTypOperacie
    Kopírovanie = 0
    Presun = 1
    Editácia = 2
    Výmaz = 3
End Enum


''' <summary>
''' The members run in sequence from -2 to 7. The Description attribute holds the label text for
''' each member.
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
End Enum

Public Enum eSablonaTyp
    Preddefinovaná = 0
    Vlastná
End Enum

''' <summary>
''' Only Nic and Enabled have explicit values. Disabled, NoVisible and Visible follow as 2, 3 and 4,
''' so inserting a member before them renumbers them.
''' </summary>
Public Enum OnOffTlac
    Nic = 0
    Enabled = 1
    Disabled
    NoVisible
    Visible
End Enum

''' <summary>
''' The values do not follow member order: Pokracuj is 1, VratTrue 0 and VratFalse -1. A field left
''' at its default reads as VratTrue.
''' </summary>
Public Enum OdpovedPredSaved
    Pokracuj = 1
    VratTrue = 0
    VratFalse = -1
End Enum

''' <summary>
''' RelaciaM_N takes the value 2 implicitly.
''' </summary>
Public Enum eFormRezim
    Nedefinovany = -1
    Vyber = 0
    Relacia1_N = 1
    RelaciaM_N
End Enum
''' <summary>
''' The members after Nedefinovany count up from it: Parent 0, Vyber 1, ChildPanel 2, ChildEdit 3,
''' VyberMulti 4.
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

Public Enum eVzdialenaPomoc
    PonuknutVyber = 0
    UltraVNC = 1
    TeamViewer = 2


End Enum

''' <summary>
''' No member has an explicit value, so None is 0 and Other is 9. Inserting a member renumbers every
''' member after it.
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
End Enum

Public Enum eRocnaSposob
    AktualnyRok = 0
    ZmenaObdobia = 1
    NasledujuciRok = 2
    ReverznaRocna = 3
End Enum

''' <summary>
''' These values combine as flags. New members need distinct powers of two (2, 4, 8) so that Or-ed
''' values can still be separated.
''' </summary>
<Flags()>
Public Enum DisabledUiControls
    None = 0
    Address = 1
End Enum

Public Enum eIDTlacitka
    None = 0
    UlozDoPriloh = 1
    DajNazovExportFile = 2
    ExportNFiles = 3
End Enum

''' <summary>
''' Dashboard and File continue from Snap as 5 and 6. A member inserted before them renumbers them.
''' </summary>
Public Enum eTypSpracovania
    None = 0
    Pivot = 1
    Report = 2
    Pohlad = 3
    Snap = 4
    Dashboard
    File
End Enum

Public Enum eBiExcelFunkcia
    UpdateAndShow = 0
    UpdateOnly = 1
    Open = 2
    ResetToDefault = 9
    Parametre = 20
End Enum

Public Enum eTypTlaceCo
    TlacitZVyberom = 4
    TlacitPriamo = 5
    ExportTo = 6
End Enum

''' <summary>The choices of the grid's column menu (StruMenuPom.CoRobitTyp), as the menu builds them.</summary>
Public Enum eVolbyKontextoveho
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
    Skryt = -1
    Predvolene = 0
    Zobrazit = 1
End Enum

''' <summary>What an item of the full-text result menu does: edit the found record, or go to it in its list.</summary>
Public Enum e_menutag
    editnode = 0
    prejschodnaZaznam = 1
End Enum

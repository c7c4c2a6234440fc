''' <summary>
''' Declares the payroll code lists as enums. Each numeric value is a code, and each visible member
''' gets a Slovak caption through ComponentModel.Description, with the ObneDor.Fw.Data DescriptionEN
''' attribute adding an English caption on some. Visible codes mostly step by ten, leaving unused
''' numbers between them. Members marked Browsable(False) are hidden from any list builder that
''' reads that attribute. A hidden member either repeats a visible member's value, so both names
''' compare equal and turning that number back into text may give either name, or takes a number of
''' its own, usually above the visible range. The types share no state and call nothing; they meet
''' only where two lists use the same codes and captions.
''' </summary>
Public Enum enumEvidencnyStav
    <ComponentModel.Description("Pracovný pomer")> Pracovný_pomer = 10
    <ComponentModel.Description("Materská dovolenka")> Materská_dovolenka = 20
    <ComponentModel.Description("Rodičovská dovolenka")> Rodičovská_dovolenka = 30
    ''' <summary>
    ''' Codes 40, 50 and 60 here have the same numbers and captions as the three agreement kinds in
    ''' enumDruhPracovnehoPomeru, so a code read from one list matches the same-numbered member of
    ''' the other.
    ''' </summary>
    <ComponentModel.Description("Dohoda o vykonaní práce")> Dohoda_o_vykonaní_práce = 40
    <ComponentModel.Description("Dohoda o pracovnej činnosti")> Dohoda_o_pracovnej_činnosti = 50
    <ComponentModel.Description("Dohoda o brigádnickej činnosti študenta")> Dohoda_o_brigádnickej_činnosti_študenta = 60
    <ComponentModel.Description("Výkon funkcie")> Výkon_funkcie = 70
    <ComponentModel.Description("Väzba odňatie slovody")> Väzba_odňatie_slovody = 80
    <ComponentModel.Description("Zmluva")> Zmluva = 90
    ''' <summary>
    ''' Výstup is 900, far above the 10 to 90 run, so a test value &lt; 900 separates it from every
    ''' other state. No member is 0, so a variable of this type left at its default matches none of
    ''' the named states.
    ''' </summary>
    <ComponentModel.Description("Výstup")> Výstup = 900
End Enum
''' <summary>
''' Visible kinds run 10 to 80 in steps of ten. The hidden names start at 200, so value &gt;= 200
''' picks out exactly the hidden codes except the three that are set equal to 40, 50 and 70.
''' </summary>
Public Enum enumDruhPracovnehoPomeru
    <ComponentModel.Description("Mesačne odmeňovaný")> Mesačne_odmeňovaný = 10
    <ComponentModel.Description("Hodinovo odmeňovaný")> Hodinovo_odmeňovaný = 20
    <ComponentModel.Description("Jednicovo odmeňovaný")> Jednicovo_odmeňovaný = 30
    <ComponentModel.Description("Dohoda o vykonaní práce")> Dohoda_o_vykonaní_práce = 40
    <ComponentModel.Description("Dohoda o pracovnej činnosti")> Dohoda_o_pracovnej_činnosti = 50
    <ComponentModel.Description("Dohoda o brigádnickej činnosti študenta")> Dohoda_o_brigádnickej_činnosti_študenta = 60
    <ComponentModel.Description("Odborný výcvik")> Odborný_výcvik = 70
    <ComponentModel.Description("Dohoda o pracovnej činnosti na výkon sezónnej práce")> Dohoda_Sezonna_Praca = 80
    <System.ComponentModel.Browsable(False)> DOH = 200 ' 003 EditPracovnyPomer2: another version's contract-kind codes its checks name (agreements DOH/DOC/DOD/DOH2, DVS, HLP, POM, ...); none stored here
    <System.ComponentModel.Browsable(False)> DOC = 201
    <System.ComponentModel.Browsable(False)> DOD = 202
    <System.ComponentModel.Browsable(False)> DVS = 203
    <System.ComponentModel.Browsable(False)> HLP = 204
    <System.ComponentModel.Browsable(False)> POM = 205
    <System.ComponentModel.Browsable(False)> DOH2 = 206
    <System.ComponentModel.Browsable(False)> _80_NemocOsetSVPCud = 207
    <System.ComponentModel.Browsable(False)> RodicFingujuciakomZamestnavatel = 208
    <System.ComponentModel.Browsable(False)> _Dohoda = 209 ' 003 TlacakELDP: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> VseobecnaDohoda = 210
    <System.ComponentModel.Browsable(False)> DOHZIV = 211 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> BOHZIV = 212
    <System.ComponentModel.Browsable(False)> vedlajsi_pomer = 213
    <System.ComponentModel.Browsable(False)> VOILP = 214
    <System.ComponentModel.Browsable(False)> DPP = 215
    <System.ComponentModel.Browsable(False)> hlavny_pomer = 216
    <System.ComponentModel.Browsable(False)> DOBPS = 217
    <System.ComponentModel.Browsable(False)> MesacnePraceVykonavane = 218
    <System.ComponentModel.Browsable(False)> HodinovePraceVykonavane = 219
    <System.ComponentModel.Browsable(False)> JednicovePraceVykonavane = 220
    ''' <summary>
    ''' DohodaOVykonaniPrace, DohodaOPracovnejCinnosti and OdbornyVycvik are aliases equal to 40, 50
    ''' and 70. DohodaOBrigadnickejCinnosti (221), VykonSeznonnejPrace (222) and DohodaOVykonePrace
    ''' (226) are new numbers and do not equal the visible members at 60, 80 and 40 despite the
    ''' similar names.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> DohodaOVykonaniPrace = Dohoda_o_vykonaní_práce
    <System.ComponentModel.Browsable(False)> DohodaOPracovnejCinnosti = Dohoda_o_pracovnej_činnosti
    <System.ComponentModel.Browsable(False)> DohodaOBrigadnickejCinnosti = 221
    <System.ComponentModel.Browsable(False)> OdbornyVycvik = Odborný_výcvik
    <System.ComponentModel.Browsable(False)> VykonSeznonnejPrace = 222
    <System.ComponentModel.Browsable(False)> HlavnyPracovnyPomer5 = 223
    <System.ComponentModel.Browsable(False)> HlavnyPracovnyPomer5xN = 224
    <System.ComponentModel.Browsable(False)> PracovnaZmluva5xN = 225
    <System.ComponentModel.Browsable(False)> DohodaOVykonePrace = 226
    <System.ComponentModel.Browsable(False)> Cinnost = 227
    <System.ComponentModel.Browsable(False)> PracovnyPomerMedzinarodneOrganizacie = 228
    <System.ComponentModel.Browsable(False)> Dohoda = 229
    <System.ComponentModel.Browsable(False)> Hodinovy = 230
End Enum

''' <summary>
''' Values come implicitly as 0, 1 and 2, so Bez_poznámky is also the default of an unset variable.
''' Captions here are English only, through DescriptionEN, with no Slovak Description.
''' </summary>
Public Enum enumPoznamkaPrikazu
    <ObneDor.Fw.Data.DescriptionEN("No note")> Bez_poznámky
    <ObneDor.Fw.Data.DescriptionEN("Employee name")> Meno_zamestnanca
    <ObneDor.Fw.Data.DescriptionEN("Employment relationship number")> Čislo_pracovneho_pomeru
End Enum

''' <summary>
''' Bez_poznámky is 0 and Názov_organizácie 1 by implicit numbering, while VlastnaOrganizacia is set
''' to 3, so the number 2 names no member of this list.
''' </summary>
Public Enum enumPoznamkaPrikazuSF
    <ObneDor.Fw.Data.DescriptionEN("No note")> Bez_poznámky
    <ObneDor.Fw.Data.DescriptionEN("Organization name")> Názov_organizácie
    <System.ComponentModel.Browsable(False)> VlastnaOrganizacia = 3 ' 003 TlacakPrevodnyPrikaz: another version's member, no counterpart here (s15 g003g)
End Enum

''' <summary>
''' Members take implicit values 0 to 5 in declaration order, so inserting or moving a line
''' renumbers every later code. Ostatné_prednostné_pohľadávky is 4 and Neprednostné_pohľadávky 5,
''' the same numbers that enumDruhZrazkyNepovinne gives Pôžičky and Sporenie.
''' </summary>
Public Enum enumDruhZrazkyPovinne
    <ComponentModel.Description("Bežné výživné na maloleté dieťa")> Bežné_výživné_na_maloleté_dieťa
    <ComponentModel.Description("Bežné výživné na plnoleté dieťa")> Bežné_výživné_na_plnoleté_dieťa
    <ComponentModel.Description("Dlžné výživné na maloleté dieťa")> Dlžné_výživné_na_maloleté_dieťa
    <ComponentModel.Description("Dlžné výživné na plnoleté dieťa")> Dlžné_výživné_na_plnoleté_dieťa
    <ComponentModel.Description("Ostatné prednostné pohľadávky")> Ostatné_prednostné_pohľadávky
    <ComponentModel.Description("Neprednostné pohľadávky")> Neprednostné_pohľadávky
End Enum

''' <summary>
''' Values start at 4 and skip 7, so 0 to 3 and 7 name nothing here, and an unset variable (0)
''' matches no deduction kind.
''' </summary>
Public Enum enumDruhZrazkyNepovinne
    <ComponentModel.Description("Pôžičky")> Pôžičky = 4
    <ComponentModel.Description("Sporenie")> Sporenie = 5
    <ComponentModel.Description("Poistky")> Poistky = 6
    <ComponentModel.Description("Dohoda")> Dohoda = 8
    <ComponentModel.Description("Ostatné")> Ostatné = 9
End Enum

''' <summary>
''' Základné is 0, the default of an unset variable, and Znížené is 10.
''' </summary>
Public Enum enumSadzbyPoistneho
    <ComponentModel.Description("Základné")> Základné
    <ComponentModel.Description("Znížené")> Znížené = 10
End Enum


''' <summary>
''' Implicit numbering continues from the last explicit value. Stravne_CSV = 80 makes Premie_CSV 81
''' and Excel 82, so renumbering Stravne_CSV would shift both, while Programom is pinned at 90 and
''' does not move. Rucne, 0, is the default.
''' </summary>
Public Enum enumSposobZadania
    <ComponentModel.Description("Ručne/klávesnica")> Rucne
    <ComponentModel.Description("Import doch. systém")> Dochadzka = 10
    <ComponentModel.Description("Individuálny import (csv)")> Csv_subor = 30
    <ComponentModel.Description("Import min. obdobie")> Imp_Min_Obdobie = 40
    <ComponentModel.Description("Import stravného (csv)")> Stravne_CSV = 80
    <ComponentModel.Description("Import prémie - M012 (csv)")> Premie_CSV
    <ComponentModel.Description("Import z excel zošita (xls)")> Excel
    <ComponentModel.Description("Generované programom")> Programom = 90
    <ComponentModel.Description("Generované prítomn. prémia")> Pritomnostna_Premia = 94
    <ComponentModel.Description("Generovanie odmien")> Odmeny = 96
    <ComponentModel.Description("Generovanie z úkolov")> Ukolove_listy = 100
    <ComponentModel.Description("Import zo žiadanky")> Ziadanky = 110
    <ComponentModel.Description("Vlastné stravovanie")> Vlastne_stravovanie = 120
    ' other version's ways, named by 003 (uPanelGridOdchylkyPodlaCisla: the ELKOP premium; uPanelGridRocneZD: the annual
    ' settlement's tax spread into the months)
    <ComponentModel.Description("Generovanie prémie ELKOP"), ComponentModel.Browsable(False)> PriGenerovaniPremieELKOP = 130
    ''' <summary>
    ''' This hidden code, 131, still carries a Slovak caption like its neighbours at 130 and 132,
    ''' whereas the hidden members from 133 to 137 below have no Description at all.
    ''' </summary>
    <ComponentModel.Description("Prémia dokopy ELKOP"), ComponentModel.Browsable(False)> PriPremieDokopaELKOP = 131
    <ComponentModel.Description("Rozvrh z ročného zúčtovania"), ComponentModel.Browsable(False)> RozvrhPlanudoPos = 132
    ''' <summary>
    ''' Import is 30, the same code as Csv_subor, so an entry marked as a CSV import also tests
    ''' equal to Import.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Import = Csv_subor ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Neprevzate = 133
    <System.ComponentModel.Browsable(False)> PLC = 134
    <System.ComponentModel.Browsable(False)> GeneroveneOdVypoctuOdmien = 135
    <System.ComponentModel.Browsable(False)> Import_Win_PAM = 136
    <System.ComponentModel.Browsable(False)> Vysluchy_platnych_oliatnikov_Auto = 137
End Enum
''' <summary>
''' Uzivatel is 20, and Ine below is set equal to it, so both names denote one code and converting
''' 20 to text may return either name. Vypocet, 0, is the default of an unset variable.
''' </summary>
Public Enum enumSposobZadaniaOznameniaZP
    <ComponentModel.Description("Výpočet")> Vypocet
    <ComponentModel.Description("Zadanie PP")> Zadanim_PP = 10
    <ComponentModel.Description("Užívateľ")> Uzivatel = 20
    <ComponentModel.Description("Prečerpanie DV, voľna")> Precerpanie = 100
    ' 003 EditPamOznamenieZP's name for a notice the user enters in the window (another version's "other").
    <Global.System.ComponentModel.Browsable(False)> Ine = Uzivatel
End Enum
''' <summary>
''' AC is 0 and DC 1 by implicit numbering, so AC is the default.
''' </summary>
Public Enum enumDruhPrudu
    <ComponentModel.Description("AC")> AC
    <ComponentModel.Description("DC")> DC
End Enum

''' <summary>
''' neuvedený is 0 and the four named factors are 1 to 4, so F1 to F4 below equal those numbers; F3,
''' for example, is Snaha_náročnosť_pozície with value 3.
''' </summary>
Public Enum enumFaktor
    <ComponentModel.Description("Neuvedený")> neuvedený
    <ComponentModel.Description("Zložitosť")> Zložitosť
    <ComponentModel.Description("Úroveň a oblasť zodpovednosti")> Úroveň_oblasť_zodpovednosti
    <ComponentModel.Description("Snaha a náročnosť pozície")> Snaha_náročnosť_pozície
    <ComponentModel.Description("Pracovné podmienky")> Pracovné_podmienky
    ' the factors by number, as 003 uPanelGridHodnotenieFaktory colours them
    <ComponentModel.Browsable(False)> F1 = Zložitosť
    <ComponentModel.Browsable(False)> F2 = Úroveň_oblasť_zodpovednosti
    <ComponentModel.Browsable(False)> F3 = Snaha_náročnosť_pozície
    <ComponentModel.Browsable(False)> F4 = Pracovné_podmienky
End Enum

''' <summary>
''' Ordinary groups step by ten from 10 to 180. The total and non-wage groups jump to 700, 800, 900
''' and 950, then 1000 to 1020, so value &lt; 700 keeps only the ordinary groups. Premie at the end
''' is another name for 40.
''' </summary>
Public Enum enumSkupinaMzdovejPolozky
    <ComponentModel.Description("Základná mzdová")> Základná_mzdová = 10
    <ComponentModel.Description("Doplnky mzdy")> Doplnky_mzdy = 20
    <ComponentModel.Description("Príplatok")> Príplatok = 30
    <ComponentModel.Description("Prémia")> Prémia = 40
    <ComponentModel.Description("Odmena")> Odmena = 50
    <ComponentModel.Description("Náhrada mzdy")> Náhrada_mzdy = 60
    <ComponentModel.Description("Iné príjmy")> Iné_príjmy = 70
    <ComponentModel.Description("Nepeňažné plnenie")> Nepeňažné_plnenie = 80
    <ComponentModel.Description("Príjmy zo SF")> Príjmy_zo_SF = 90
    <ComponentModel.Description("Neprítomnosť")> Neprítomnosť = 100
    <ComponentModel.Description("Výdavky")> Výdavky = 110
    <ComponentModel.Description("Náhrada príjmu")> Náhrada_príjmu = 120
    <ComponentModel.Description("Dohody")> Dohody = 130
    <ComponentModel.Description("Osobitná položka")> Osobitná_položka = 140
    <ComponentModel.Description("Ročné zúčtovanie")> Ročné_Zúčtovanie = 150
    <ComponentModel.Description("Opravná položka")> Opravná_položka = 160
    <ComponentModel.Description("Zmena evidenčného stavu")> Zmena_evidenčného_stavu = 170
    <ComponentModel.Description("Mzda v zahraničí")> Mzda_v_zahranici = 180
    <ComponentModel.Description("Hrubá mzda")> Hrubá_mzda = 700
    <ComponentModel.Description("Zmluva")> Zmluva = 800
    <ComponentModel.Description("Mimo mzdy")> Mimo_mzdy = 900
    <ComponentModel.Description("Záloha")> Záloha = 950
    <ComponentModel.Description("Iba vypočítaná")> Iba_vypočítaná = 1000
    <ComponentModel.Description("Iba vypočítaná časová")> Iba_vypočítaná_časová = 1010
    <ComponentModel.Description("Odpracované hod. v zahraničí")> Odpracovane_v_zahranici = 1020
    <System.ComponentModel.Browsable(False)> Premie = Prémia ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
End Enum

''' <summary>
''' Odchýlky is 0, the default, and Neprítomnosť is 1.
''' </summary>
Public Enum enumOdchylkaNepritomnost
    <ComponentModel.Description("Odchýlky")> Odchýlky
    <ComponentModel.Description("Neprítomnosti")> Neprítomnosť
End Enum

''' <summary>
''' Visible sections are 0 and then 10 to 50 in tens. The hidden ones take 51 to 54, directly after
''' Cena_prace, so none of them shares a number with a visible section.
''' </summary>
Public Enum enumSkupinaPaska
    <ComponentModel.Description("Zmluvné hodnoty")> Zmluvne_tarify
    <ComponentModel.Description("Hodinove hodnoty")> hodinove_hodnoty = 10
    <ComponentModel.Description("Mzdove položky")> Mzdove_polozky = 20
    <ComponentModel.Description("Odvody a daň")> Odvody_dan = 30
    <ComponentModel.Description("Informácie")> Informacie = 40
    <ComponentModel.Description("Cena práce")> Cena_prace = 50
    <System.ComponentModel.Browsable(False)> HrubaMzda = 51 ' 003 TlacakVyplatnePasky: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> OstatneUdaje = 52
    <System.ComponentModel.Browsable(False)> Zrazky = 53
    <System.ComponentModel.Browsable(False)> NezdanitelneCasti = 54
End Enum

''' <summary>
''' Codes rise by 50 from 1000, except that 1050 and 1100 are skipped before Hodinová_mzda at 1150,
''' and 2100 is skipped before Príplatok_stažené at 2150. No member is 0.
''' </summary>
Public Enum enumPolozkovaSkupina
    <ComponentModel.Description("Základná mzda")> Základná_mzda = 1000
    <ComponentModel.Description("Hodinová mzda")> Hodinová_mzda = 1150
    <ComponentModel.Description("Nadčasová mzda")> Načasová_mzda = 1200
    <ComponentModel.Description("Mzda za neaktívnu poh.")> Neaktivna_pohotovost = 1250
    <ComponentModel.Description("Mzda za pohotovosť na prac.")> Pohotovosť_mzda = 1300
    <ComponentModel.Description("Mzda za pohotovosť mimo prac.")> Pohotovosť_mimo_prac_mzda = 1350
    <ComponentModel.Description("Naturálna mzda")> Naturálna_mzda = 1400
    <ComponentModel.Description("Ostatná mzda")> Ostatná_mzda = 1450
    <ComponentModel.Description("Osobné ohodnotenie")> Osobné_ohodnotenie = 1500
    <ComponentModel.Description("Príplatky osobné")> Príplatky_osobné = 1550
    <ComponentModel.Description("Príplatky za riadenie")> Príplatky_riadenie = 1600
    <ComponentModel.Description("Priplatky osobitné")> Príplatky_osobitné = 1650
    <ComponentModel.Description("Príplatky za zmennosť")> Priplatky_zmennosť = 1700
    <ComponentModel.Description("Príplatok za rozvoj a kredit")> Priplatky_rozvoj_kredit = 1750
    <ComponentModel.Description("Výkonnostný príplatok")> Príplatok_výkonnostný = 1800
    <ComponentModel.Description("Príplatok za nadčas")> Príplatok_nadčas = 1850
    <ComponentModel.Description("Príplatok za So")> Príplatok_So = 1900
    <ComponentModel.Description("Príplatok za Ne")> Príplatok_Ne = 1950
    <ComponentModel.Description("Príplatok za nočné")> Príplatok_noc = 2000
    <ComponentModel.Description("Príplatok za sviatok")> Príplatok_sviatok = 2050
    <ComponentModel.Description("Príplatok za sťažené prostr.")> Príplatok_stažené = 2150
    <ComponentModel.Description("Príplatok ostatný")> Príplatok_ostatný = 2200
    <ComponentModel.Description("Prémie")> Prémie = 2250
    <ComponentModel.Description("Odmeny")> Odmeny = 2300
    <ComponentModel.Description("Jubileá")> Jubileá = 2350
    <ComponentModel.Description("Fond vedúceho")> Fond_vedúceho = 2400
    <ComponentModel.Description("Ostatné")> Ostatné = 2450
    <ComponentModel.Description("Krúžky")> Krúžky = 2500
    <ComponentModel.Description("Dovolenka")> Dovolenka = 2550
    <ComponentModel.Description("Sviatok")> Sviatok = 2600
    <ComponentModel.Description("Školenie")> Školenie = 2650
    <ComponentModel.Description("Osobné prekážky")> Osobné_prekazky = 2700
    <ComponentModel.Description("Prekážky zamestnávateľ")> Prekážky_zamestnavatel = 2750
    <ComponentModel.Description("Ostatné náhrady")> Ostatné_náhrady = 2800
End Enum

''' <summary>
''' Kategória_1 is pinned to 1, and the next three follow implicitly as 2, 3 and 4. DDS3 and DDS4
''' are 5 and 6, so they are not aliases of Kategória_3 and Kategória_4 and never compare equal to
''' them.
''' </summary>
Public Enum enumKategoriaDDS
    <ComponentModel.Description("Kategória 1")> Kategória_1 = 1
    <ComponentModel.Description("Kategória 2")> Kategória_2
    <ComponentModel.Description("Kategória 3")> Kategória_3
    <ComponentModel.Description("Kategória 4")> Kategória_4
    <System.ComponentModel.Browsable(False)> DDS3 = 5 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> DDS4 = 6
End Enum

''' <summary>
''' Žiaden is 0, the default when no average is chosen, and the five averages are 10 to 50 in tens.
''' </summary>
Public Enum enumKtoryPriemer
    <ComponentModel.Description("Žiaden")> Žiaden
    <ComponentModel.Description("Priemer PPU")> Priemer_PPU = 10
    <ComponentModel.Description("Ročný koeficient")> Ročný_koeficient = 20
    <ComponentModel.Description("Hodinová sadzba")> Hodinová_sadzba = 30
    <ComponentModel.Description("Tarifná sadzba M003")> Tarifná_sadzba_M003 = 40
    <ComponentModel.Description("Zadaná sadzba")> Zadaná_sadzba = 50
End Enum

''' <summary>
''' Žiaden, Mesačne and Štvrťročne are 0, 1 and 2 by implicit numbering. The hidden pre_PPU_odmeny
''' and Zapocitava continue at 3 and 4, so no two names here share a code.
''' </summary>
Public Enum enumKamPriemerPPU
    <ComponentModel.Description("Žiaden")> Žiaden
    <ComponentModel.Description("Mesačne")> Mesačne
    <ComponentModel.Description("Štvrťročne")> Štvrťročne
    <ComponentModel.Browsable(False)> pre_PPU_odmeny = 3 ' 003 ViewPriemer: another version's mark of the items its quarter average sums
    <System.ComponentModel.Browsable(False)> Zapocitava = 4 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
End Enum


''' <summary>
''' Volno is -1, so implicit numbering makes Ranná_smena 0, the default of an unset variable, with
''' the other three shifts at 1, 2 and 3. The hidden codes fill 4 to 13 exactly once each, and
''' Ranna, Odpoludnajsia, Nocna and Denna are aliases of 0 to 3.
''' </summary>
Public Enum enumDruhSmeny
    Volno = -1
    Ranná_smena
    Poobedňajšia_smena
    Nočná_smena
    Denná_smena
    <System.ComponentModel.Browsable(False)> Dopoludnia = 6 ' 003 TlacakELDP: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> PSPOPOZ8 = 7
    <System.ComponentModel.Browsable(False)> DopoludniaLegacy = 8
    <System.ComponentModel.Browsable(False)> DopoludniaZkracena = 9
    <System.ComponentModel.Browsable(False)> Undefined = 10
    <System.ComponentModel.Browsable(False)> Planovana = 4 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Neplanovana = 5
    <System.ComponentModel.Browsable(False)> Schvalena_nepritomnost = 11
    <System.ComponentModel.Browsable(False)> Sviatok = 12
    <System.ComponentModel.Browsable(False)> Neurcene = 13
    <System.ComponentModel.Browsable(False)> Ranna = Ranná_smena
    <System.ComponentModel.Browsable(False)> Odpoludnajsia = Poobedňajšia_smena
    <System.ComponentModel.Browsable(False)> Nocna = Nočná_smena
    <System.ComponentModel.Browsable(False)> Denna = Denná_smena
End Enum

''' <summary>
''' Neuvedený is 0 and carries the caption Nezadaný; the two supply kinds are 10 and 20.
''' </summary>
Public Enum enumPrivod
    <ComponentModel.Description("Nezadaný")> Neuvedený
    <ComponentModel.Description("Odpojiteľný")> OP = 10
    <ComponentModel.Description("Pevný")> PP = 20
End Enum

''' <summary>
''' Na_účet is 0, so an unset payment method reads as payment to an account. The number 20 is unused
''' between V_hotovosti and Do_zahraničnej_banky.
''' </summary>
Public Enum enumSposobVyplaty
    <ComponentModel.Description("Na účet")> Na_účet
    <ComponentModel.Description("V hotovosti")> V_hotovosti = 10
    <ComponentModel.Description("Do zahraničnej banky")> Do_zahraničnej_banky = 30
    <ComponentModel.Description("Poštovým poukazom")> Poštovým_poukazom = 40
End Enum

''' <summary>
''' Muž is pinned to 1 and Žena follows as 2, so the default 0 names nothing. Ziadne is 3, while Muz
''' and Zena are the codes 1 and 2 again under names without diacritics.
''' </summary>
Public Enum enumPohlavie
    <ObneDor.Fw.Data.DescriptionEN("Man")>
    Muž = 1
    <ObneDor.Fw.Data.DescriptionEN("Woman")>
    Žena
    <System.ComponentModel.Browsable(False)> Ziadne = 3 ' 003 TlacakStatistiky: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> Muz = Muž ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Zena = Žena
End Enum


''' <summary>
''' Čiastka is 0 and therefore the default, the computed methods are 10 to 50, Oprava is 90, and the
''' hidden methods take 91 to 93 directly after Oprava.
''' </summary>
Public Enum enumSposobVypoctuZakladnejMzdovejZlozky
    <ComponentModel.Description("Čiastka")> Čiastka
    <ComponentModel.Description("Odpracované hodiny")> Odpracované_hodiny = 10
    <ComponentModel.Description("Odpracované dni")> Odpracované_dni = 20
    <ComponentModel.Description("Mesačná čiastka")> Mesačná_čiastka = 30
    <ComponentModel.Description("Percento z mesačnej mzdy")> Percento_Z_mesačnej_mzdy = 40
    <ComponentModel.Description("Základná mzdová položka")> Základná_mzdová_položka = 50
    <ComponentModel.Description("Oprava")> Oprava = 90
    <System.ComponentModel.Browsable(False)> OdpracBezOvannSkut_Absol_NahradaIndOnemoc = 91 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Mzda_FixnaObjektovaMzda_Karencia = 92
    <System.ComponentModel.Browsable(False)> Odmena_Nahrada_10K = 93
End Enum

''' <summary>
''' Žiadny is 0, and the visible targets are 10 to 50, each with identical Slovak and English
''' captions. The hidden targets take 51 to 55.
''' </summary>
Public Enum enumExpUctDavkyPAM
    <ComponentModel.Description("Žiadny")>
    <ObneDor.Fw.Data.DescriptionEN("None")>
    Žiadny
    <ComponentModel.Description("SAP")>
    <ObneDor.Fw.Data.DescriptionEN("SAP")>
    SAP = 10
    <ComponentModel.Description("Pohoda")>
    <ObneDor.Fw.Data.DescriptionEN("Pohoda")>
    Pohoda = 20
    <ComponentModel.Description("EIB")>
    <ObneDor.Fw.Data.DescriptionEN("EIB")>
    EIB = 30
    <ComponentModel.Description("OMEGA")>
    <ObneDor.Fw.Data.DescriptionEN("OMEGA")>
    Omega = 40
    <ComponentModel.Description("ODOO")>
    <ObneDor.Fw.Data.DescriptionEN("ODOO")>
    ODOO = 50
    <System.ComponentModel.Browsable(False)> UctovaDavkaMSMD = 51 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> UctovaDavkaMSMDSumar = 52
    <System.ComponentModel.Browsable(False)> UctovaDavkaMSMD_Format = 53
    <System.ComponentModel.Browsable(False)> SAP_AGC = 54
    <System.ComponentModel.Browsable(False)> POHODA_CSV = 55
End Enum

''' <summary>
''' Aparát and Kultúra are 1 and 2 by implicit numbering. Zdravotníctvo is pinned to 4, so Sociálna,
''' Ostatné and Školstvo become 5, 6 and 7, and Polícia is pinned to 10. Each value thus equals the
''' two-digit number opening its caption, and 3, 8 and 9 name nothing.
''' </summary>
Public Enum enumStatistObecUrad
    <ComponentModel.Description("Neuvedené")> Neuvedené
    <ComponentModel.Description("01 Aparát úradu")> Aparát
    <ComponentModel.Description("02 Kultúra")> Kultúra
    <ComponentModel.Description("04 Zdravotníctvo")> Zdravotníctvo = 4
    <ComponentModel.Description("05 Sociálna starostlivosť")> Sociálna
    <ComponentModel.Description("06 Ostatné zariadenia")> Ostatné
    <ComponentModel.Description("07 Školstvo")> Školstvo
    <ComponentModel.Description("10 Obecnú Políciu")> Polícia = 10
End Enum

''' <summary>
''' Members carry no attributes and number implicitly from Nemocenské at 0 to FinPodpora at 7, so
''' inserting a fund shifts the code of every fund after it.
''' </summary>
Public Enum enumFondSP
    Nemocenské
    Starobné
    Invalidné
    VNezamestnanosti
    Úrazové
    Garančné
    RezervnýFond
    FinPodpora
End Enum

''' <summary>
''' Mesacne is 0 and Stvrtrocne 3. The hidden Stvrtrok is 4, a separate code, so it never equals
''' Stvrtrocne.
''' </summary>
Public Enum enumIntervalFinPrispevokNaStravu
    <ComponentModel.Description("Mesačne")>
    <ObneDor.Fw.Data.DescriptionEN("Monthly")> Mesacne = 0
    <ComponentModel.Description("Štvrťročne")>
    <ObneDor.Fw.Data.DescriptionEN("Quarterly")> Stvrtrocne = 3
    <System.ComponentModel.Browsable(False)> Stvrtrok = 4 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
End Enum

''' <summary>
''' The four visible methods are 0 to 3 by implicit numbering. The hidden Zamestnavatel takes 4, the
''' number left free before the member at 5, and the remaining hidden codes run to 14 with no value
''' repeated.
''' </summary>
Public Enum enumSposobStravovania
    <ComponentModel.Description("Stravenky/Nemá")> Stravenky
    <ComponentModel.Description("Finančný príspevok")> Finančný_príspevok
    <ComponentModel.Description("Elektronická stravovacia karta")> Elektronická_stravovacia_karta
    <ComponentModel.Description("Vlastné stravovacie zariadenie ")> Vlastne_stravovacie_zariadenie
    <System.ComponentModel.Browsable(False)> NormalnojedlielMojeStravy = 5 ' 003 TlacakPrehladyPam: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> TabletkyVianočnéPoukazky = 6
    <System.ComponentModel.Browsable(False)> Strava_prispevok = 7
    <System.ComponentModel.Browsable(False)> Preukaz_Gastro_karta = 8
    <System.ComponentModel.Browsable(False)> Zamestnavatel = 4 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Zivnostnici = 9
    <System.ComponentModel.Browsable(False)> Nedefinovane = 10
    <System.ComponentModel.Browsable(False)> ziadnaStrava = 11
    <System.ComponentModel.Browsable(False)> PravidelnaStrava = 12
    <System.ComponentModel.Browsable(False)> SpinenPV = 13
    <System.ComponentModel.Browsable(False)> PVO = 14
End Enum

''' <summary>
''' Ziadna is 0 and the visible card kinds are 10 to 40. The first hidden member is 41, a code of
''' its own that does not equal the visible kind at 20, while the second is another name for 40.
''' </summary>
Public Enum enumGastroKartaDruh
    <ComponentModel.Description("Žiadna")>
    <ObneDor.Fw.Data.DescriptionEN("None")>
    Ziadna
    <ComponentModel.Description("DOXX")>
    <ObneDor.Fw.Data.DescriptionEN("DOXX")>
    DOXX = 10
    <ComponentModel.Description("Callio")>
    <ObneDor.Fw.Data.DescriptionEN("Callio")>
    Callio = 20
    <ComponentModel.Description("Edenred")>
    <ObneDor.Fw.Data.DescriptionEN("Edenred")>
    Edenred = 30
    <ComponentModel.Description("Up Déjeuner")>
    <ObneDor.Fw.Data.DescriptionEN("Up Déjeuner")>
    Up_Dejeuner = 40
    <System.ComponentModel.Browsable(False)> CallioKarta = 41 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> UpDejeuner = Up_Dejeuner
End Enum


''' <summary>
''' Numbering starts at 1, so the default 0 is neither method.
''' </summary>
Public Enum enumSposobTvorbySocFondu
    <ObneDor.Fw.Data.DescriptionEN("By cost centre")> Podľa_stredísk = 1
    <ObneDor.Fw.Data.DescriptionEN("By employee")> Podľa_zamestnancov = 2
End Enum


''' <summary>
''' Bez_symbolu is 0 and the two symbols are 1 and 2. enumMaskaSymbolovUhradySF below omits 1 but
''' keeps Účtovné_obdobie at 2, so that option has the same code in both lists.
''' </summary>
Public Enum enumMaskaSymbolovUhrady
    <ObneDor.Fw.Data.DescriptionEN("No symbol")> Bez_symbolu
    <ObneDor.Fw.Data.DescriptionEN("Employment no.")> Čislo_PP = 1
    <ObneDor.Fw.Data.DescriptionEN("Accounting period")> Účtovné_obdobie = 2
End Enum

Public Enum enumMaskaSymbolovUhradySF
    <ObneDor.Fw.Data.DescriptionEN("No symbol")> Bez_symbolu
    <ObneDor.Fw.Data.DescriptionEN("Accounting period")> Účtovné_obdobie = 2
End Enum

''' <summary>
''' Pôvodný is 0, the default, and Nový is 1.
''' </summary>
Public Enum enumSposobVypoctuDB
    <ComponentModel.Description("Pôvodný spôsob")> Pôvodný
    <ComponentModel.Description("Nový spôsob")> Nový
End Enum

''' <summary>
''' Numbering starts at 1, so 0 is neither a fixed deduction nor a percentage.
''' </summary>
Public Enum enumSposobVypoctuDDS
    <ComponentModel.Description("Pevná zrážka zo mzdy")> Pevná_zrážka_zo_mzdy = 1
    <ComponentModel.Description("Percento zo mzdy")> Percento_zo_mzdy = 2
End Enum

''' <summary>
''' Values run 1 to 8 and differ from the two-digit numbers opening the captions.
''' Jednicoví_zamestnanci is 1 though its caption starts with 11, and THP_zamestnanci is 7 though
''' its caption starts with 22. Hidden members take 9 to 18, with Clen_PV at 14 and
''' Clen_PV_Duplicita at 16 as distinct codes.
''' </summary>
Public Enum enumKategoriaCinnostPam
    <ComponentModel.Description("11 - Jednicoví zamestnanci")> Jednicoví_zamestnanci = 1
    <ComponentModel.Description("31 - Pomocný obslužný personál")> Pomocný_obslužný_personál = 2
    <ComponentModel.Description("82 - POP nevýrobná činnosť")> POP_nevýrobná_činnosť = 3
    <ComponentModel.Description("62 - Réžijní nevýrobná činnosť")> Réžijní_nevýrobná_činnosť = 4
    <ComponentModel.Description("12 - Réžijní zamestnanci")> Réžijní_zamestnanci = 5
    <ComponentModel.Description("72 - THP nevýrobná činnosť")> THP_nevýrobná_činnosť = 6
    <ComponentModel.Description("22 - THP zamestnanci")> THP_zamestnanci = 7
    <ComponentModel.Description("41 - Učni")> Učni = 8
    <System.ComponentModel.Browsable(False)> Zakladna_cinnost = 9 ' 003 TlacakELDP: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> Ziadne = 10
    <System.ComponentModel.Browsable(False)> Predseda_PS = 11 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Clen_PS = 12
    <System.ComponentModel.Browsable(False)> Clen_DR_PO = 13
    <System.ComponentModel.Browsable(False)> Clen_PV = 14
    <System.ComponentModel.Browsable(False)> Clen_MS = 15
    <System.ComponentModel.Browsable(False)> Clen_PV_Duplicita = 16
    <System.ComponentModel.Browsable(False)> Pravnik = 17
    <System.ComponentModel.Browsable(False)> Archivar = 18
End Enum

''' <summary>
''' Values start at Záloha = 1, and the dividend and irregular variants sit at 45 and 55 between the
''' tens. The members at 60 and 70 have only a Slovak Description and no DescriptionEN. Hidden
''' members take 221 to 228 and then 233 to 236, leaving 229 to 232 unused.
''' </summary>
Public Enum enumDruhPamUhrady
    <ComponentModel.Description("Záloha")>
    <ObneDor.Fw.Data.DescriptionEN("Advance")>
    Záloha = 1
    <ComponentModel.Description("Výplata")>
    <ObneDor.Fw.Data.DescriptionEN("Salary")>
    Výplata = 20
    <ComponentModel.Description("Daň")>
    <ObneDor.Fw.Data.DescriptionEN("Tax")>
    Daň = 30
    <ComponentModel.Description("Zdravotné")>
    <ObneDor.Fw.Data.DescriptionEN("Health insurance")>
    Zdravotné = 40
    <ComponentModel.Description("Zdravotné dividendy")>
    <ObneDor.Fw.Data.DescriptionEN("Health insurance - dividends")>
    Zdravotné_dividendy = 45
    <ComponentModel.Description("Sociálne pravidelný")>
    <ObneDor.Fw.Data.DescriptionEN("Social insurance - regular")>
    Sociálne_pravidelný = 50
    <ComponentModel.Description("Sociálne nepravidelný")>
    <ObneDor.Fw.Data.DescriptionEN("Social insurance - irregular")>
    Sociálne_nepravidelný = 55
    <ComponentModel.Description("DDS")> DDS = 60
    <ComponentModel.Description("SOLLATRA")> SOLLATRA = 70
    <ComponentModel.Description("Zrážky")>
    <ObneDor.Fw.Data.DescriptionEN("Deductions")>
    Zrážky = 80
    <ComponentModel.Description("Odbory")>
    <ObneDor.Fw.Data.DescriptionEN("Trade union")>
    Odbory = 90
    <ComponentModel.Description("Sociálny fond")>
    <ObneDor.Fw.Data.DescriptionEN("Social fund")>
    Sociálny_fond = 100
    <ComponentModel.Description("Finančný prísp. na stravu")>
    <ObneDor.Fw.Data.DescriptionEN("Meal allowance")>
    FinPrispevokStrava = 200
    <ComponentModel.Description("Elektronická stravovacia karta")>
    <ObneDor.Fw.Data.DescriptionEN("Electronic meal card")>
    GastroKarta = 220
    <System.ComponentModel.Browsable(False)> UcetMzdyTlacDoPrevodnehoPrikazu = 221 ' 003 TlacakPrevodnyPrikaz: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> SocialnaMaximalnyVymerBezNep = 222
    <System.ComponentModel.Browsable(False)> ExekucieInformativny = 223
    <System.ComponentModel.Browsable(False)> DoplnkoveDochodkSporenie = 224
    <System.ComponentModel.Browsable(False)> DoplnkoveDochodkSOLLATRA = 225
    <System.ComponentModel.Browsable(False)> OdborovyPoplatok = 226
    <System.ComponentModel.Browsable(False)> SocFond = 227
    <System.ComponentModel.Browsable(False)> PreddavokNaDanZPrijmuZPrac = 228
    <System.ComponentModel.Browsable(False)> Dochodok2 = 233
    <System.ComponentModel.Browsable(False)> Zaloha_MZ = 234
    <System.ComponentModel.Browsable(False)> PrispevokNaStravu_Zaloha = 235
    <System.ComponentModel.Browsable(False)> PrispevokNaGastroKartu_Zaloha = 236
End Enum

''' <summary>
''' Žiadna is pinned to 1 and the others follow as 2, 3 and 4, so the default 0 is not the none
''' option. Captions are English only.
''' </summary>
Public Enum enumKolektivnaZmluva
    <ObneDor.Fw.Data.DescriptionEN("None")> Žiadna = 1
    <ObneDor.Fw.Data.DescriptionEN("Plant-level")> Závodná
    <ObneDor.Fw.Data.DescriptionEN("Company-level")> Podniková
    <ObneDor.Fw.Data.DescriptionEN("Higher-level")> Vyššieho_stupňa
End Enum

''' <summary>
''' Spolu_DL_FV is 0 and so the default billing method; the other two are 10 and 20.
''' </summary>
Public Enum enumSposobFakturacieZapozicky
    <ComponentModel.Description("FV s rozpisom")>
    <ObneDor.Fw.Data.DescriptionEN("Invoice with breakdown")>
    Spolu_DL_FV
    <ComponentModel.Description("Samostatný DL + sumarizačná FV")>
    <ObneDor.Fw.Data.DescriptionEN("Separate delivery note + summary invoice")>
    Samostatny_DL = 10
    <ComponentModel.Description("Iba DL - FV ručne")>
    <ObneDor.Fw.Data.DescriptionEN("Delivery note only - invoice manually")>
    FV_rucne = 20
End Enum

#Region "enumExportUctPohyby"
''' <summary>
''' Stav výrazného pohybu pri export funkcii 
''' </summary>
Public Enum enumExport
    ''' <summary>
    ''' Implicit numbering gives 0, 1 and 2, so a record never set reads as not exported, and the
    ''' states rise in the order not exported, exported, liquidated.
    ''' </summary>
    <ObneDor.Fw.Data.DescriptionEN("Not exported")> Neexportované
    <ObneDor.Fw.Data.DescriptionEN("Exported")> Exportované
    <ObneDor.Fw.Data.DescriptionEN("Liquidated")> Zlikvidované
End Enum


#End Region

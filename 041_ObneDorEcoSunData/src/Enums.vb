''' <summary>
''' Enumeracie - zoznamy
''' </summary>
''' <remarks></remarks>

Public Enum EnumTypZdvihaciehoZariadenia
    ''' <summary>
    ''' Values start at 10 with no member for 0, so a field left at the enum default matches none of
    ''' these names.
    ''' </summary>
    <System.ComponentModel.Description("Zdvíhacie zariadenie")> Zdvíhacie_zariadenie = 10
    <System.ComponentModel.Description("Žeriav")> Žeriav = 20
    <System.ComponentModel.Description("Výťah")> Výťah = 30
    <System.ComponentModel.Description("Cestné zdvíhacie zariadenie")> Cestné_zdvíhacie_zariadenie = 40
    <System.ComponentModel.Description("Vysokozdvižný vozík")> Vysokozdvižný_vozík = 50
    <System.ComponentModel.Description("Posuvná brána")> Posuvná_brána = 60
    <System.ComponentModel.Description("Viazací prostriedok")> Viazací_prostriedok = 70
    <System.ComponentModel.Description("Závesný prostriedok")> Závesný_prostriedok = 80
End Enum

''' <summary>
''' Members have no explicit values, so Ziadna is 0 and each later member takes the next number;
''' inserting or reordering members renumbers every value after it.
''' </summary>
Public Enum EnumTypOrganizacie
    <ObneDor.Fw.Data.DescriptionEN("None")> <ComponentModel.Description("Žiadna")> Ziadna
    <ObneDor.Fw.Data.DescriptionEN("Business entity")> <ComponentModel.Description("Podnikateľský subjekt")> Podnikatelsky_subjekt
    <ObneDor.Fw.Data.DescriptionEN("Business entity")> <ComponentModel.Description("Contributive organization")> Prispevkova_organizacia
    <ObneDor.Fw.Data.DescriptionEN("Budget organization")> <ComponentModel.Description("Rozpočtová organizácia")> Rozpoctova_organizacia
End Enum

Public Enum EnumTypCiselnika
    <System.ComponentModel.Description("Elektrický rozvod")> Elektrický_rozvod = 10
    <System.ComponentModel.Description("Atmosferická elektrina (Bleskozvod)")> Bleskozvod = 20
    <System.ComponentModel.Description("Elektrický spotrebič")> Elektrický_spotrebič = 30
    <System.ComponentModel.Description("Statická elektrina")> Statická_elektrina = 40
    <System.ComponentModel.Description("Ručné náradie")> Ručné_náradie = 50
    <System.ComponentModel.Description("Slaboprúdové zariadenie")> Slaboprúdové_zariadenie = 60
    <System.ComponentModel.Description("Technologické zariadenie")> Technologické_zariadenie = 70
    <System.ComponentModel.Description("VN rozvádzač alebo trafostanica")> VN_rozvádzač_alebo_trafostanica = 80
    ' r5c: names ImportExcelVTZ (014) gives the electrical catalogue kinds
    ElektrickeZariadenia = 90
    Bleskozvody = 100
    ElektrickyRozvadzac = 110
    RozvadzaceNN = 120
    DefiniciePrehliadokElektrickeVTZ = 130
    ' s11 g035: names another version's 035 screens give (EditReviznaSprava/N, EditZariadenieVtz, EditVzorovyText, ...); hidden
    <System.ComponentModel.Browsable(False)> UNDEFINED = 0
    <System.ComponentModel.Browsable(False)> Elektroprivody = 140
    <System.ComponentModel.Browsable(False)> Rozvadzace = 150
    <System.ComponentModel.Browsable(False)> Vyhynute = 160
    <System.ComponentModel.Browsable(False)> Nedefinovane = 170
    <System.ComponentModel.Browsable(False)> Vytahy = 180
    <System.ComponentModel.Browsable(False)> PobytovyPriestor = 190
    <System.ComponentModel.Browsable(False)> MiestoVystupu = 200
    <System.ComponentModel.Browsable(False)> ElektrickaPripojka = 210
    <System.ComponentModel.Browsable(False)> Kvalifikacia = 220
    <System.ComponentModel.Browsable(False)> ElektrickyRozvod70 = 230
    <System.ComponentModel.Browsable(False)> RozvodneZariadenie = 240
    <System.ComponentModel.Browsable(False)> Vtz_Elektro_Rozvadzac = 250
End Enum

Public Enum EnumPracovneMedium
    voda = 10
    olej = 20
    vzduch = 30
    para = 40
End Enum

Public Enum EnumKategoriaSpotrebica
    <System.ComponentModel.Description("Spotrebič")> Spotrebic = 0
    <System.ComponentModel.Description("Ručné náradie")> RucneNaradie = 10
End Enum

''' <summary>
''' Nezadane = 0 is what an unset field holds; Vlastne sits at 90, apart from the network types in
''' steps of 10.
''' </summary>
Public Enum EnumSietovaSustava
    <System.ComponentModel.Description("Nezadané")> Nezadane = 0
    <System.ComponentModel.Description("TN-C")> TN_C = 10
    <System.ComponentModel.Description("TN-S")> TN_S = 20
    <System.ComponentModel.Description("TN-C-S")> TN_C_S = 30
    TT = 40
    IT = 50
    <System.ComponentModel.Description("Vlastné")> Vlastne = 90
End Enum

''' <summary>
''' Same layout as the other appliance lists: 0 for not entered, classes in steps of 10, and 90 for
''' not determined.
''' </summary>
Public Enum EnumTriedaOchranySpotrebica
    <System.ComponentModel.Description("Nezadané")> Nezadane = 0
    I = 10
    II = 20
    III = 30
    <System.ComponentModel.Description("Nezistené")> Nezistene = 90
End Enum

Public Enum EnumSposobNapajaniaSpotrebica
    <System.ComponentModel.Description("Nezadané")> Nezadane = 0
    <System.ComponentModel.Description("Sieťové")> Sietove = 10
    <System.ComponentModel.Description("Akumulátorové")> Akumulatorove = 20
    <System.ComponentModel.Description("Iné")> Ine = 90
End Enum

Public Enum EnumSposobPouzivaniaSpotrebica
    <System.ComponentModel.Description("Nezadané")> Nezadane = 0
    <System.ComponentModel.Description("Držaný v ruke")> DrzanyVRuke = 10
    <System.ComponentModel.Description("Prenosný")> Prenosny = 20
    <System.ComponentModel.Description("Upevnený")> Upevneny = 30
    <System.ComponentModel.Description("Iný")> Iny = 90
End Enum

Public Enum EnumTriedaLPS
    <System.ComponentModel.Description("Nezadané")> Nezadane = 0
    I = 10
    II = 20
    III = 30
    IV = 40
    <System.ComponentModel.Description("Nezistená")> Nezistena = 90
End Enum

''' <summary>
''' Numbering starts at 1, so the default value 0 is not one of the conductor kinds.
''' </summary>
Public Enum EnumDruhVodica
    <System.ComponentModel.Description("Vodič má iba fázové žily")> A = 1
    <System.ComponentModel.Description("Vodič má fázové žily a ochrannú žilu")> B = 2
    <System.ComponentModel.Description("Vodič má fázové žily, strednú žilu a ochrannú žilu")> C = 3
    <System.ComponentModel.Description("Vodič má fázové žily a neutrálnu žilu")> D = 4
End Enum

Public Enum EnumPrierezKabla
    <System.ComponentModel.Description("Okrúhly prierez")> Okrúhly = 1
    <System.ComponentModel.Description("Plochý prierez")> Plochý = 2
End Enum

Public Enum EnumVypinaciaCharakteristika
    <System.ComponentModel.Description("A")> A = 1
    <System.ComponentModel.Description("B")> B = 2
    <System.ComponentModel.Description("C")> C = 3
    <System.ComponentModel.Description("D")> D = 4
End Enum

''' <summary>
''' Typ dokladu pre CRM
''' </summary>
''' <remarks></remarks>
Public Enum TypDokladuCrm
    ''' <summary>
    ''' Pe, Od and Ov follow Ve as 1, 2 and 3, so the order of these lines fixes each stored number.
    ''' </summary>
    <ObneDor.Fw.Data.DescriptionEN("Issued invoice")> <ComponentModel.Description("Vyšlá faktúra")> Ve ' Predefinovane hodnota = 0
    <ObneDor.Fw.Data.DescriptionEN("Incoming invoice")> <ComponentModel.Description("Došlá faktúra")> Pe
    <ObneDor.Fw.Data.DescriptionEN("Incoming order")> <ComponentModel.Description("Prijatá objednávka")> Od
    <ObneDor.Fw.Data.DescriptionEN("Issued order")> <ComponentModel.Description("Vystavená objednávka")> Ov
End Enum

Public Enum EnumKontrolaPU
    Vyhovuje = 10
    Nevyhovuje = 20
    Neaplikované = 30
End Enum

Public Enum EnumPriorita
    <ObneDor.Fw.Data.DescriptionEN("Low")> <ComponentModel.Description("Nízka")> Nízka = 0
    <ObneDor.Fw.Data.DescriptionEN("Normal")> <ComponentModel.Description("Normálna")> Normálna = 1
    <ObneDor.Fw.Data.DescriptionEN("High")> <ComponentModel.Description("Vysoká")> Vysoká = 2
End Enum

''' <summary>
''' Values 1–9 run without gaps and there is no member for 0, so an approval state left at the
''' default matches no member.
''' </summary>
Public Enum EnumStavSchvalovania
    <ObneDor.Fw.Data.DescriptionEN("New")> Nový = 1
    <ObneDor.Fw.Data.DescriptionEN("For approval")> Na_schválenie = 2
    <ObneDor.Fw.Data.DescriptionEN("Approved")> Schválené = 3
    <ObneDor.Fw.Data.DescriptionEN("Approved and forwarded")> Schválené_a_posunuté = 4
    <ObneDor.Fw.Data.DescriptionEN("Approval requested")> Vyžiadané_schválenie = 5
    <ObneDor.Fw.Data.DescriptionEN("Moved")> Presunuté = 6
    <ObneDor.Fw.Data.DescriptionEN("Rejected")> Odmietnuté = 7
    <ObneDor.Fw.Data.DescriptionEN("Pending")> Nevybavené = 8
    <ObneDor.Fw.Data.DescriptionEN("Cancelled")> Zrušené = 9
    ' States 014's EditUloha.5/.8 name (r5d).
    <ObneDor.Fw.Data.DescriptionEN("Approval failed")> NeuspesneSchvalovanie = 20
    <ObneDor.Fw.Data.DescriptionEN("Not needed")> Nepotrebne = 21
    <ObneDor.Fw.Data.DescriptionEN("To be forwarded")> Na_preposlanie = 22
End Enum


Public Enum EnumTypMailingu
    Štandard = 0
    Registračné = 1
    ' Names another version of the program uses (014 r5f callers).
    Newsletter = Štandard
End Enum

Public Enum EnumStavMailingu
    Pripravené = 0
    Odoslané = 1
    Chyba = 2
    Koncept = 3
    ' Names another version of the program uses (014 r5f callers).
    PrazdnyStav = 4
End Enum

Public Enum EnumTypReviznejSpravy
    Východisková = 0
    Prevádzková = 1
    Mimoriadna = 2
End Enum

''' <summary>
''' Žiadna = 0 is the default value; the other states follow in order from 1 to 5.
''' </summary>
Public Enum EnumStavReviznejSpravy
    Žiadna = 0
    Rozpracovaná = 1
    Uložená = 2
    Uzavretá = 3
    Otvorená = 4
    Zmazaná = 5
End Enum

Public Enum EnumStavebnyPrvokPozUzaver
    <System.ComponentModel.Description("Neuvedený")> Neuvedený = 0
    <System.ComponentModel.Description("Požiarny")> Požiarny = 1
    <System.ComponentModel.Description("Nepožiarny")> Nepožiarny = 2
End Enum

''' <summary>
''' The fire-safety kinds PHP, Hydrant, Uzavery and Nadrz take 30–33 inside one tens group, while
''' the other kinds step by 10.
''' </summary>
Public Enum EnumDruhVTZ
    <System.ComponentModel.Description("Dráha")> Dráha = 10
    <System.ComponentModel.Description("Elektrické")> Elektrické = 20 'Elektrické zariadenie
    <System.ComponentModel.Description("PHP")> PHP = 30
    <System.ComponentModel.Description("Hydrant")> Hydrant = 31
    <System.ComponentModel.Description("Požiarny uzáver")> Uzavery = 32
    <System.ComponentModel.Description("Požiarna nádrž")> Nadrz = 33
    <System.ComponentModel.Description("Plynové")> Plynové = 40 'Plynové zariadenie
    <System.ComponentModel.Description("Tlakové")> Tlakové = 50 'Tlakové zariadenie
    <System.ComponentModel.Description("Zdvíhacie")> Zdvíhacie = 60
    <System.ComponentModel.Description("Nezaradené")> Nezaradené = 70
    <System.ComponentModel.Description("Kalibrácia")> Kalibrácia = 80
    ' Members another version's 014 screens name (round 5, r5a); values follow the last member.
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Všetky")> VSETKY = 100
    ' r5c: ImportExcelVTZ (014) names
    A_OSTATNE = 90
    ' s11 g035: kinds another version's 035 screens name (ReviznaSprava, EditPrehliadka, EditDruhTechnickehoParametra); hidden
    <System.ComponentModel.Browsable(False)> Undefined = 0
    <System.ComponentModel.Browsable(False)> Casova_spinacia_hodiny = 101
    <System.ComponentModel.Browsable(False)> Kotly = 102
    <System.ComponentModel.Browsable(False)> Tlakove_nadoby_na_plyn = 103
    <System.ComponentModel.Browsable(False)> Regaly = 104
    <System.ComponentModel.Browsable(False)> Tlakove_nadoby_stabilne = 105
    <System.ComponentModel.Browsable(False)> Plynove_zariadenia = 106
    <System.ComponentModel.Browsable(False)> Vytahy = 107
    <System.ComponentModel.Browsable(False)> Zdvihadla = 108
    <System.ComponentModel.Browsable(False)> revizia_komina = 109
End Enum

''' <summary>
''' Numbers differ from EnumDruhVTZ for the same names: Elektrické is 20 in both, but Plynové is 30
''' here and 40 there, so a value cannot be cast from one enum to the other.
''' </summary>
Public Enum EnumDruhUTZ
    <System.ComponentModel.Description("Dopravné")> Dopravné = 10  'DUT - Dopravné
    <System.ComponentModel.Description("Elektrické")> Elektrické = 20 'EUT - Elektrické
    <System.ComponentModel.Description("Plynové")> Plynové = 30 'PUT - Plynové
    <System.ComponentModel.Description("Tlakové")> Tlakové = 40 'TUT - Tlakové
    <System.ComponentModel.Description("Zdvíhacie")> Zdvíhacie = 50 'ZUT - Zdvíhacie
    <System.ComponentModel.Description("Kontajnery")> Kontajnery = 60 'KONT - Kontajnery
    ' Members another version's 014 screens name (round 5, r5a); values follow the last member.
    <System.ComponentModel.Description("Rozvádzače")> Rozvadzace = 80
    ' r5c: ImportExcelVTZ (014) names
    NezaradeneUTZ = 70
End Enum

Public Enum EnumDruhZemnehoPlynu
    <System.ComponentModel.Description("zemný plyn naftový")> zemný_plyn_naftový = 10
    <System.ComponentModel.Description("zemný plyn uhoľný")> zemný_plyn_uhoľný = 20
End Enum

Public Enum EnumGenerovanieSablony
    <System.ComponentModel.Description("z prehliadky")> z_prehliadky = 0
    <System.ComponentModel.Description("zo zariadenia")> zo_zariadenia = 10
End Enum

' Enums: Kontrola pozitivna/negativna 
Public Enum EnumKontrolaPozitivna
    ''' <summary>
    ''' Each value pairs with the member of EnumKontrolaNegativna that has the same number: 0 not
    ''' applicable, 10 yes/no, 20 passes/fails, 30 working/not working, 40 in order/faulty.
    ''' </summary>
    <System.ComponentModel.Description("Neuplatňuje sa")> Neuplatňuje_sa = 0
    Áno = 10
    Vyhovuje = 20
    Funkčné = 30
    <System.ComponentModel.Description("V poriadku")> V_poriadku = 40
End Enum

''' <summary>
''' Numbers mirror EnumKontrolaPozitivna, so a value added to one needs its counterpart at the same
''' number in the other.
''' </summary>
Public Enum EnumKontrolaNegativna
    <System.ComponentModel.Description("Neuplatňuje sa")> Neuplatňuje_sa = 0
    Nie = 10
    Nevyhovuje = 20
    Nefunkčné = 30
    Chybné = 40
End Enum

Public Enum EnumKontrolaPrevzalMaterial
    <System.ComponentModel.Description("SKONTROLOVANÉ – bez závad")> Skontrolovane_bez_zavad = 10
    <System.ComponentModel.Description("SKONTROLOVANÉ – so závadami!!!")> Skontolovane_so_zavadmi = 20
    <System.ComponentModel.Description("PREVZATÉ BEZ KONTROLY kvality vráteného materiálu a presného počtu vrátených kusov")> Bez_kontroly = 30
End Enum
''' <summary>
''' Navratove hodnoty funkcie pre kontrolu uzamykania dokumentu
''' </summary>
''' <remarks></remarks>
Public Enum EnumOznamZamykania
    ''' <summary>
    ''' The two failures are the only negative values. Results 10–14 report a lock and 20–24 an
    ''' unlock; within each group, +2 means the counter-document followed and +4 means it did not.
    ''' 50 is a refused unlock.
    ''' </summary>
    Neúspešné_uzamknutie = -1
    Neúspečné_odomknutie = -2
    Doklad_Uzamknuty = 10
    Doklad_aj_protidoklad_uzamknuty = 12
    Doklad_Uzamknuty_Protidoklad_Nie = 14
    Doklad_Odomknuty = 20
    Doklad_aj_protidoklad_odomknuty = 22
    Doklad_odomknuty_Protidoklad_Nie = 24
    Nepovolené_Zrusenie_Zamku = 50
End Enum

' Druhy pracovného pomeru
Public Enum EnumPracovnyPomerPodlaZakona
    ''' <summary>
    ''' The values are 1, 10, 20 and 30, so the first member breaks the step of 10 used by the rest.
    ''' </summary>
    <System.ComponentModel.Description("Podľa zakona 311")> Podľa_zakona_311 = 1
    <System.ComponentModel.Description("Podľa zakona 312")> Podľa_zakona_312 = 10
    <System.ComponentModel.Description("Podľa zakona 553")> Podľa_zakona_553 = 20
    <System.ComponentModel.Description("Podľa zákonníka práce")> Podľa_zákonníka_práce = 30
    <System.ComponentModel.Browsable(False)> StZ_346_1990_Zb = 31 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Vojensky_zakonnik_prace = 32
    <System.ComponentModel.Browsable(False)> Zakonnik_prace_Aliancia_pre_rozvoj_Slovenska = 33
    <System.ComponentModel.Browsable(False)> PracovnyPomer = 34
    <System.ComponentModel.Browsable(False)> PracovnaDohoda = 35
    <System.ComponentModel.Browsable(False)> DohodaOPracovnejCinnosti = 36
    <System.ComponentModel.Browsable(False)> DohodaOBrigadnickejPracovnejCinnosti = 37
End Enum

Public Enum EnumDruhZdvihaciehoZariadeniaUtz
    <System.ComponentModel.Description("Žeriav, zdvíhadlo")> Žeriav_zdvíhadlo = 10
    <System.ComponentModel.Description("Plošina")> Plošina = 20
End Enum

Public Enum EnumTypIstenia
    <System.ComponentModel.Description("Istič")> Istič = 1
    <System.ComponentModel.Description("Prúdový chránič")> Prúdový_chránič = 2
End Enum

Public Enum EnumPracovnyPomerTyp
    <System.ComponentModel.Description("Pracovný pomer")> Pracovný_pomer = 1
    <System.ComponentModel.Description("Štátnozamestnanecký pomer")> Štátnozamestnanecký_pomer = 2
    <System.ComponentModel.Description("Zmluva o profesionálnom vykonávaní športu")> Profesionálny_športovec = 3
    <System.ComponentModel.Description("Iný právny vzťah")> Iný_Právny_vzťah = 4
    <System.ComponentModel.Browsable(False)> TVC1 = 5 ' 003 EditRegistracnyListFO: the four kinds of its "Typ PP" radio group
    <System.ComponentModel.Browsable(False)> TVC2 = 6
    <System.ComponentModel.Browsable(False)> TVC3 = 7
    <System.ComponentModel.Browsable(False)> TPP = 8
    <System.ComponentModel.Browsable(False)> Pomocny = 9 ' 003 EditPracovnyPomer2: the type it forces for employment kind 009
    <System.ComponentModel.Browsable(False)> Zamestnanec = 10 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Konatel = 11
    <System.ComponentModel.Browsable(False)> Clen = 12
    <System.ComponentModel.Browsable(False)> Ostatni = 13
    <System.ComponentModel.Browsable(False)> DohodaNajme = 14
    <System.ComponentModel.Browsable(False)> PracovnyPomer = Pracovný_pomer
    <System.ComponentModel.Browsable(False)> DohodaOdovzdaniPrace = 15
    <System.ComponentModel.Browsable(False)> DohodaVykonuPrace = 16
    <System.ComponentModel.Browsable(False)> POBy = 17
    <System.ComponentModel.Browsable(False)> POSPP = 18
    <System.ComponentModel.Browsable(False)> DPC = 19
    <System.ComponentModel.Browsable(False)> DOPPVV = 20
    <System.ComponentModel.Browsable(False)> DPP = 21
    <System.ComponentModel.Browsable(False)> HlavnyPracovnyPomer = 22
    <System.ComponentModel.Browsable(False)> Dohoda = 23
    <System.ComponentModel.Browsable(False)> PP = Pracovný_pomer
    <System.ComponentModel.Browsable(False)> VZ = 24
    <System.ComponentModel.Browsable(False)> PP_nadcas_SVOP = 25
    <System.ComponentModel.Browsable(False)> StatnozamestnaneckyPomer = Štátnozamestnanecký_pomer
    <System.ComponentModel.Browsable(False)> Osobny = 26
    <System.ComponentModel.Browsable(False)> Brigadnik = 27
End Enum

Public Enum EnumPracovnyPomerNaDobu
    Určitú = 1
    Neurčitú = 2
    <System.ComponentModel.Browsable(False)> na_dobu_urcitu = Určitú ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> NaDobuNeurcitu = Neurčitú
    <System.ComponentModel.Browsable(False)> NaDobuUrcitu = Určitú
End Enum

Public Enum EnumPalivo
    <System.ComponentModel.Description("zemný plyn")> zemný_plyn = 10
    drevo = 20
    uhlie = 30
    <System.ComponentModel.Description("propán bután")> propán_bután = 40
End Enum

Public Enum EnumPalivoVozika
    <System.ComponentModel.Description("Žiadne - ručný pohon")> Žiadne = 10
    <System.ComponentModel.Description("El. energia")> Elektrický = 20
    <System.ComponentModel.Description("BA - benzín")> Benzín = 30
    <System.ComponentModel.Description("Nafta motorová")> Nafta = 40
    <System.ComponentModel.Description("Propán-Bután / LPG")> PropánBután_LPG = 50
End Enum

Public Enum EnumPravnySubjekt
    ''' <summary>
    ''' Nezaradený at 100 stands outside the consecutive range 0–5 used by the other legal forms.
    ''' </summary>
    <ComponentModel.Description("Právnický subjekt")> <ObneDor.Fw.Data.DescriptionEN("Legal entity")> Právnický = 0
    <ComponentModel.Description("Fyzický subjekt")> <ObneDor.Fw.Data.DescriptionEN("Physical subject")> Fyzický = 1
    <ComponentModel.Description("Nezdaniteľná osoba - občan")> <ObneDor.Fw.Data.DescriptionEN("Non-taxable person - citizen")> NezdanOsoba_Obcan = 2
    <ComponentModel.Description("Odštepný závod")> <ObneDor.Fw.Data.DescriptionEN("Branch - plant")> Odštepný_závod = 3
    <ComponentModel.Description("Organizačná zložka")> <ObneDor.Fw.Data.DescriptionEN("Organization branch")> Organizačná_zložka = 4
    <ComponentModel.Description("Zahraničný zamestnávateľ")> <ObneDor.Fw.Data.DescriptionEN("Foreign employer")> Zahraničný_zamestnávateľ = 5
    <ComponentModel.Description("Nezaradený")> <ObneDor.Fw.Data.DescriptionEN("Omited")> Nezaradený = 100
    ' s18f: other-version names 002's XML imports (ABRA, QUALENIA, XstationWelvaTor) use; hidden, each the same-meaning member
    <System.ComponentModel.Browsable(False)> Neurceny = Nezaradený
    <System.ComponentModel.Browsable(False)> Ine = Nezaradený
    <System.ComponentModel.Browsable(False)> Ziadny = _Nik
    <System.ComponentModel.Browsable(False)> Firma = Právnický
    <System.ComponentModel.Browsable(False)> Fyzicka = Fyzický
    <System.ComponentModel.Browsable(False)> Podnikatel = FO_Zivnostnik
    <System.ComponentModel.Browsable(False)> PravnickaOsoba = Právnický
    <System.ComponentModel.Browsable(False)> Pravnicka = Právnický
    <System.ComponentModel.Browsable(False)> PO = Právnický
    <System.ComponentModel.Browsable(False)> Fyzicka_Ziva = FO_Zivnostnik
    ' s18f: the other version's numbered names 002's ImportIneXml_LorvezoFa maps the Fyz_Osoba codes to
    <System.ComponentModel.Browsable(False)> _2_Podnikatel_právnická_osoba = Právnický
    <System.ComponentModel.Browsable(False)> _1_Podnikatel_fyzická_osoba = Fyzický
    <System.ComponentModel.Browsable(False)> _0_Nepodnikatel = NezdanOsoba_Obcan
    <System.ComponentModel.Browsable(False)> _100_Nezadané = Nezaradený
    ' g012d: the third kind of 012 ImportIneXml_LorvezoPok's Fyz_Osoba code (30)
    LOSP = 6
    ' s13g021d: 021 WebObchodVFP's partner code "O" (a foreign partner)
    <ComponentModel.Browsable(False)> Zahranicny_partner = 7
    <System.ComponentModel.Browsable(False)> _Nik = 8 ' 003 uPanelGridAdresaPam: another version's "no legal subject" of an organization not filled in
    ' s15g002p: names of the other data version 002's ImportIneJJ (flag "o") and ImportIneXmlEcosunPE (legal-form texts) use
    <System.ComponentModel.Browsable(False)> OsobaPODA = 9
    <System.ComponentModel.Browsable(False)> FyzickaBezIco = 10
    <System.ComponentModel.Browsable(False)> PravnickaBezIco = 11
    <System.ComponentModel.Browsable(False)> NeznamaZemePanamska = 12
    <System.ComponentModel.Browsable(False)> NezisknyPodnikatel = 101 ' 003 ExportToFDFPam: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> NeziskovaOrganizacia = 102
    <System.ComponentModel.Browsable(False)> FO = Fyzický ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> FO_Zivnostnik = 103
    <System.ComponentModel.Browsable(False)> FyzOsoba = Fyzický
    <System.ComponentModel.Browsable(False)> Fyzická_osoba = Fyzický
    <System.ComponentModel.Browsable(False)> FyzickaOsoba = Fyzický
    ' s18e: legal forms 002's imports from other systems (ImportIneMoney, ImportInePohoda, ImportIneTxtKrosOmega) set; the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Fyzicka_osoba = Fyzický
    <System.ComponentModel.Browsable(False)> Nezadany = Nezaradený
    <System.ComponentModel.Browsable(False)> NezadanyPravnySubjekt = Nezaradený
    <System.ComponentModel.Browsable(False)> Subnikatel = 1850
    <System.ComponentModel.Browsable(False)> pravnicka_osobaVejneho_prava = 1851
End Enum

Public Enum EnumTestovanieSpecifikaciaDodavatela
    <ObneDor.Fw.Data.DescriptionEN("Unavailable")> Nedostupná = 0
    <ObneDor.Fw.Data.DescriptionEN("Requested")> Vyžiadaná = 1
    <ObneDor.Fw.Data.DescriptionEN("Attachment")> Príloha = 2
End Enum

Public Enum EnumTestovanieVysledokTestu
    <ObneDor.Fw.Data.DescriptionEN("Not entered")> Nezadané = 0
    <ObneDor.Fw.Data.DescriptionEN("Passes")> Vyhovuje = 1
    <ObneDor.Fw.Data.DescriptionEN("Fails")> Nevyhovuje = 2
    <ObneDor.Fw.Data.DescriptionEN("Another test")> ĎalšíTest = 3
End Enum

Public Enum EnumTestovanieZaver
    <ObneDor.Fw.Data.DescriptionEN("Not performed")> Neprebehlo = 0
    <ObneDor.Fw.Data.DescriptionEN("Performed")> Prebehlo = 1
    <ObneDor.Fw.Data.DescriptionEN("Postponed")> Odložené = 2
End Enum

''' <summary>
''' Month and year are plain Integers with no range check; a default instance holds 0 for both.
''' </summary>
Public Structure Obdobia
    Dim Mesiac As Integer
    Dim Rok As Integer
End Structure

''' <summary>
''' This is a value type, so assigning it copies every amount field rather than sharing one
''' instance.
''' </summary>
Public Structure PrilohaNepravidelny
    ' Socialne poistenie - zamestananec
    Dim NPZamestnanec As Decimal
    ' Socialne a zdravotne - zamestnavatel
    Dim NPZamestnavatel As Decimal
    Dim NPZamestnavatelPot As Decimal
    Dim SPZamestnanec As Decimal
    Dim SPZamestnavatel As Decimal
    Dim SPZamestnavatelPot As Decimal
    Dim IPZamestnanec As Decimal
    Dim IPZamestnavatel As Decimal
    Dim IPZamestnavatelPot As Decimal
    Dim PvNZamestnanec As Decimal
    Dim PvNZamestnavatel As Decimal
    Dim PfpZamestnavatel As Decimal
    Dim PvNZamestnavatelPot As Decimal
    Dim PfpZamestnavatelPot As Decimal
    Dim UPZamestnavatel As Decimal
    Dim GPZamestnavatel As Decimal
    Dim RFSZamestnavatel As Decimal
    Dim RFSZamestnavatelPot As Decimal
    Dim OSPZamestnanec As Decimal
    ' Priloha k spatne vyplatenym hodnotam
    Dim MesiacSpatne As Integer
    Dim RokSpatne As Integer
    Dim PracPomer As tPamPracovnyPomer
    Dim HS As tHS
End Structure

''' <summary>
''' Both dates default to Date.MinValue when not set, and nothing here enforces DatumOD &lt;=
''' DatumDo.
''' </summary>
Public Structure ObdobiaStudent
    Dim DatumOD As Date
    Dim DatumDo As Date
End Structure

Public Enum EnumGenerujPodla
    <ComponentModel.Description("Dátumu zaradenia")> zaradenia = 10
    <ComponentModel.Description("Dátumu výroby")> výroby = 20
    ' Members another version's 014 screens name (round 5, r5a); values follow the last member.
    <ComponentModel.Description("Dátumu tlakovej skúšky")> TlakovaSkusky = 40
    ' r5c: ImportExcelVTZ (014) generates by the equipment type
    TypuVTZ = 30
End Enum

Public Interface IStromKategorii
    ReadOnly Property PoleCheckedOid As String
    Property CheckedOid As String
End Interface

Public Enum EnumTypDane
    <System.ComponentModel.Description("Mesačná")> Mesačná = 10
    <System.ComponentModel.Description("Ročná")> Ročná = 20
End Enum

''' <summary>
''' Vyhláška_MPSVR is 0 and therefore the default value.
''' </summary>
Public Enum EnumPodlaPredpisu
    <System.ComponentModel.Description("Vyhláška MPSVR")> Vyhláška_MPSVR = 0
    <System.ComponentModel.Description("Norma CYREZA")> Norma_CYREZA = 10
    <System.ComponentModel.Description("Vlastná")> Vlastná = 20
End Enum

''' <summary>
''' ErrorToValidate is 0 and therefore the default. Values above Ultimate (4) are failure states, so
''' a numeric test such as &gt;= Basic also lets LimitExceed, InsufficientLicense and Disabled
''' through.
''' </summary>
Public Enum LicenceVersionEnum
    ErrorToValidate = 0
    NotValid = 1
    Basic = 2
    Extended = 3
    Ultimate = 4
    LimitExceed = 5
    InsufficientLicense = 6
    Disabled = 7
End Enum


''' <summary>
''' Typ druhu prevzatia tovaru
''' </summary>
Public Enum EnumPrevzatieTovaru
    <System.ComponentModel.Description("Dodávateľ do krajiny EU")> DodavatelDoEU = 1
    <System.ComponentModel.Description("Odberateľ do krajiny EU")> OdberatelDoEU = 2
    <System.ComponentModel.Description("Dodávateľ do krajiny mimo EU")> DodavatelMimoEU = 3
    <System.ComponentModel.Description("Odberateľ do krajiny mimo EU")> OdberatelMimoEU = 4
    ' s15g002q: the other version's hand-over of the goods (002 EditPrepravne: taken over from / handed to the customer, handed to the customer's carrier)
    <System.ComponentModel.Browsable(False)> EtPrevzatTovar_Zakaznika = 5
    <System.ComponentModel.Browsable(False)> EtPredalTovar_Zakaznikovi = 6
    <System.ComponentModel.Browsable(False)> EtPredalTovar_OdberatelovhoPrepravcovi = 7
End Enum

''' <summary>
''' Stavy zásielky
''' </summary>
Public Enum ShippingStatus
    ''' <summary>
    ''' Starts at 1, so 0 is no status; unknown = 8 covers statuses that are not handled.
    ''' </summary>
    <System.ComponentModel.Description("Shipping order was created in a courier system.")> created = 1
    <System.ComponentModel.Description("A package was picked up by a courier and will be delivered to the addressee.")> shipping = 2
    <System.ComponentModel.Description("A courier delivered a package to the selected branch.")> ready_for_pickup = 3
    <System.ComponentModel.Description("A package is in a branch for more than two days.")> ready_for_pickup_2_days = 4
    <System.ComponentModel.Description("A package delivery was unsuccessful.")> not_delivered = 5
    <System.ComponentModel.Description("A package was delivered successful.")> delivered = 6
    <System.ComponentModel.Description("A package was not delivered and will be returned to the sender.")> returned = 7
    <System.ComponentModel.Description("Shipping status was not handled by Calririo API.")> unknown = 8
End Enum



Public Enum EnumTypPartnera
    ''' <summary>
    ''' Dodavatel is 0 and therefore the default partner type.
    ''' </summary>
    <ObneDor.Fw.Data.DescriptionEN("Supplier")> <System.ComponentModel.Description("Dodávateľ")> Dodavatel = 0
    <ObneDor.Fw.Data.DescriptionEN("Purchaser")> <System.ComponentModel.Description("Odberateľ")> Odberatel = 1
    <System.ComponentModel.Browsable(False)> Firma = Odberatel ' s18f: 002 ImportIneXml_ISPadmin's invoiced client (other version's name)
    <System.ComponentModel.Browsable(False)> _1_Partner = Odberatel ' s18f: 002 ImportIneXml_LorvezoFa's invoiced customer (other version's names)
    <System.ComponentModel.Browsable(False)> Zakaznik = Odberatel
    <ObneDor.Fw.Data.DescriptionEN("Common")> <System.ComponentModel.Description("Spolu")> Spolu = 2
    ''' <summary>
    ''' Nezaradený at 100 has only an English description, unlike the members above it.
    ''' </summary>
    <ObneDor.Fw.Data.DescriptionEN("Omited")> Nezaradený = 100
    ' Code "Z" of the AldeRix partner import (AldeRixImportOrganizacii).
    <ObneDor.Fw.Data.DescriptionEN("Source")> <System.ComponentModel.Description("Zdroj")> Zdroj = 110
    ' Members another version's 014 screens name (round 5, r5a); values follow the last member.
    <System.ComponentModel.Browsable(False)> Suseda = 120
    ' Names another version of the program uses (014 r5f callers).
    BytovyDom = 101
    ' s18e: partner types 002's ImportInePohoda (type 2, as its note says) and ImportIneTxtKrosOmega set
    <System.ComponentModel.Browsable(False)> partner = Spolu
    <System.ComponentModel.Browsable(False)> Obe = Spolu
    <System.ComponentModel.Browsable(False)> Obchodny = 1850
End Enum

Public Enum EnumTypViazaciehoProstriedku
    Oceľové_lano = 10
    Textilné_lano = 20
    Textilný_pás = 30
    Reťaz = 40
    Hák = 50
    Záves = 60
End Enum

Public Enum FakturaTlacakFV
    SK = 132
    ZM = 135
    CZ = 146
    EN = 136
    DE = 137
    HU = 138
    RO = 145
    ''' <summary>
    ''' BASEDEF has the same value 136 as EN, so the two compare equal and turning 136 back into a
    ''' name may give either member.
    ''' </summary>
    BASEDEF = 136
    ' The invoice panel's PDF print choice, the default of SpolFunES.AutomatGenerovaniePDF (014): the Slovak invoice,
    ' which DokladPrecislovanie passes as the number 132.
    uPanelGridVVPDF = SK
    ' Names 014 uses: the invoice of a contract sent by mail (uPanelGridZmluvy: the contract print ZM), the invoice's
    ' PDF (RunService: the Slovak invoice; the foreign-currency variant's own print is not in this version).
    EmailZmluva = ZM
    PDFFaktura = SK
    PDFFakturaSjednodBezomeni = SK
    ' s14g002k: the invoice PDF of the document windows (002): EditVE's automatic PDF and uPanelGridVe's PDF with the
    ' cards' attachments (the attachments come from PribalitAjPrilohyKariet, the print is the Slovak invoice as above)
    FABFAPEVE = SK
    FakturaSPrilohami = SK
    ' s15g002o: the collective invoice's automatic PDF (002 GenZberneFA), the Slovak invoice as above
    OasisObyFaTS = SK
End Enum

' Lists the kinds of employee absence in three parts. First come 41 labelled, ordered members,
' then names that reuse their values, then further kinds from 4851 upward, most of them marked
' Browsable(False). Only the value identifies a kind, so several names can denote the same
' absence. When .NET turns such a value back into a name, it returns one of them with no promise
' which. A lookup from value to name to Description can therefore land on an alias that has no
' label.
Imports System.ComponentModel
Imports DC = ObneDor.Fw.Data

''' <summary>
''' The number in brackets in each label equals the member's value. OrderByValue sets the
''' display order, separate from the value, and runs 0 to 40 in declaration order. A new member
''' takes the next order number and a value not used by any other member. DC is an alias for
''' ObneDor.Fw.Data.
''' </summary>
Public Enum enumDruhNepritomnosti
    ''' <summary>
    ''' Display order 0 with value 1009: order and value are independent, so this member lists first
    ''' while Nemoc, valued 0, lists third.
    ''' </summary>
    <Description("Riadna dovolenka [1009]")>
    <DC.OrderByValue(0)>
    Riadna_dovolenka = 1009

    ''' <summary>
    ''' 1010 is also reachable as PVsNahradou below.
    ''' </summary>
    <Description("Pracovné voľno s náhradou [1010]")>
    <DC.OrderByValue(1)>
    Pracovné_voľno_s_náhradou = 1010

    ''' <summary>
    ''' Zero is the default of any enum variable or field, so one that is never assigned reads as
    ''' Nemoc rather than as no absence. PN near the end holds 0 too.
    ''' </summary>
    <Description("Nemoc [0]")>
    <DC.OrderByValue(2)>
    Nemoc = 0

    ''' <summary>
    ''' 514 and 590 show that values need not follow order. OCR14 and OCR90 below reuse these two
    ''' numbers, and Ochorenie_Osetrovne_dni_90 reuses 590 as well.
    ''' </summary>
    <Description("Ošetrovné 14d [514]")>
    <DC.OrderByValue(3)>
    Ošetrovné14d = 514

    <Description("Ošetrovné 90d [590]")>
    <DC.OrderByValue(4)>
    Ošetrovné90d = 590

    ''' <summary>
    ''' 2046 is also reachable as OCRBezObmedz below.
    ''' </summary>
    <Description("Ošetrovne bez obmedzenia [2046]")>
    <DC.OrderByValue(5)>
    Ošetrovné_bez_obmedzenia = 2046

    <Description("Nepracovný úraz [2]")>
    <DC.OrderByValue(6)>
    Nepracovný_úraz = 2

    ''' <summary>
    ''' Five names resolve to 3: this one, Nemoc_Pracovny_uraz, Nemoc_Choroba_z_povolania, PracUraz
    ''' and Pracovny_uraz. A value of 3 can therefore come back as text under any of them, while
    ''' Nepracovný_úraz above stays 2.
    ''' </summary>
    <Description("Pracovný úraz [3]")>
    <DC.OrderByValue(7)>
    Pracovný_úraz = 3

    ''' <summary>
    ''' Value 4 is shared with Materske, Starostlivosť_o_dieťa_70_RP and MATERSKA, so all four names
    ''' compare equal.
    ''' </summary>
    <Description("Materské [4]")>
    <DC.OrderByValue(8)>
    Materské = 4

    ''' <summary>
    ''' 5 is also Rodicovska_dovolenka, which differs only by its accents.
    ''' </summary>
    <Description("Rodičovská dovolenka [5]")>
    <DC.OrderByValue(9)>
    Rodičovská_dovolenka = 5

    <Description("Otcovské - materské [3009]")>
    <DC.OrderByValue(10)>
    Otcovské_materské = 3009

    <Description("Otcovské - materské bez nároku na dávku [3010]")>
    <DC.OrderByValue(11)>
    Otcovské_materské_bezDavky = 3010

    ''' <summary>
    ''' Nemoc_BezNP (7) and Nemoc_Kratenie_NP (707) are distinct values, so comparing against one
    ''' never matches the other. NemocBezNahrady below names 7 only.
    ''' </summary>
    <Description("Nemoc bez náhrady príjmu [7]")>
    <DC.OrderByValue(12)>
    Nemoc_BezNP = 7

    <Description("Nemoc krátenie náhrady príjmu [707]")>
    <DC.OrderByValue(13)>
    Nemoc_Kratenie_NP = 707

    ''' <summary>
    ''' 1016 is reached as well through PVsNahradouNesl and PV_s_nahradou_nesledovana below.
    ''' </summary>
    <Description("PV s náhradou nesledované [1016]")>
    <DC.OrderByValue(14)>
    PV_s_náhradou_nesledované = 1016

    ''' <summary>
    ''' 1019 is also PV_odbory__zamestnanecke_rady.
    ''' </summary>
    <Description("PV odbory a zamestnanecká rada [1019]")>
    <DC.OrderByValue(15)>
    PV_odbory_a_zamestnanecká_rada = 1019

    ''' <summary>
    ''' 1017 has no alias. Pracovne_volno_bez_nahrady_NS below is a separate value, 4940, so the two
    ''' are not interchangeable.
    ''' </summary>
    <Description("Pracovné voľno bez náhrady [1017]")>
    <DC.OrderByValue(16)>
    Pracovné_voľno_bez_náhrady = 1017

    ''' <summary>
    ''' 1018 and its 14-day form 1418 are separate kinds. Only 1018 has the aliases SprevClenaRodiny
    ''' and Sprevadzanie_clena_rodiny.
    ''' </summary>
    <Description("Sprevádzanie člena rodiny [1018]")>
    <DC.OrderByValue(17)>
    Sprevádzanie_člena_rodiny = 1018

    <Description("Sprevádzanie člena rodiny 14 dní [1418]")>
    <DC.OrderByValue(18)>
    Sprevádzanie_člena_rodiny_14dni = 1418

    ''' <summary>
    ''' 1011 is also NahradneVolno and Nahradne_volno_1011, whose suffix matches the value.
    ''' </summary>
    <Description("Náhradné voľno [1011]")>
    <DC.OrderByValue(19)>
    Náhradné_voľno = 1011

    ''' <summary>
    ''' 211 is reused by NahradneVolnoBezNahrady and Nahradne_volno_bez_nahrady_211.
    ''' </summary>
    <Description("Náhradné voľno bez náhrady [211]")>
    <DC.OrderByValue(20)>
    Náhradné_voľno_bez_náhrady = 211

    <Description("Školské voľno [1012]")>
    <DC.OrderByValue(21)>
    Školské_voľno = 1012

    ''' <summary>
    ''' 1012 to 1015 run in order here. SkolskeVolno, Skolske_volno and KlzaveVolno below reuse 1012
    ''' and 1013.
    ''' </summary>
    <Description("Kĺzavé voľno [1013]")>
    <DC.OrderByValue(22)>
    Kĺzavé_voľno = 1013

    ''' <summary>
    ''' 1014 is also NeplateneVoľno and NeplVol. Neplatene_volno_14, despite its suffix, is 4942 and
    ''' does not equal this member.
    ''' </summary>
    <Description("Neplatené voľno [1014]")>
    <DC.OrderByValue(23)>
    Neplatené_voľno = 1014

    <Description("Absencia [1015]")>
    <DC.OrderByValue(24)>
    Absencia = 1015

    <Description("Absencia bez krátenia dovolenky [17]")>
    <DC.OrderByValue(25)>
    Absencia_bez_krátenia_dovolenky = 17

    ''' <summary>
    ''' 17 and 18 each have an alias ending in the same number: Absencia_bez_kratenia_dovolenky_17
    ''' and Absencia_kratenie_dovolenky_2_dni_18.
    ''' </summary>
    <Description("Absencia krátenie dovolenky 2 dni [18]")>
    <DC.OrderByValue(26)>
    Absencia_krátenie_dovolenky_2_dni = 18

    ''' <summary>
    ''' 1026 is also Nariadene_volno_60_zamestnavatelom. The _1980 and _1980_II names below are new
    ''' values, 4943 and 4944, not aliases.
    ''' </summary>
    <Description("Nariadené voľno 60 percent zamestnávateľom [1026]")>
    <DC.OrderByValue(27)>
    Nariadené_voľno_60_percent_zamestnávateľom = 1026

    <Description("Nariadené voľno 80% zamestnávateľom [2026]")>
    <DC.OrderByValue(28)>
    Nariadené_voľno_80_percent_zamestnávateľom = 2026

    <Description("Nariadené voľno 100% zamestnávateľom [2036]")>
    <DC.OrderByValue(29)>
    Nariadené_voľno_100_percent_zamestnávateľom = 2036

    ''' <summary>
    ''' 4046 and 4050 are the two Kurzarbeit kinds. Their labels give 80–100 % and 80 %, and each
    ''' has its own value.
    ''' </summary>
    <Description("Prekážky v práci 80-100% (Kurzarbeit) [4046]")>
    <DC.OrderByValue(30)>
    Nariadené_voľno_KurzArbeit_zamestnávateľom = 4046

    <Description("Prekážky v práci 80% (Kurzarbeit) [4050]")>
    <DC.OrderByValue(31)>
    Nariadené_voľno_KurzArbeit80_zamestnávateľom = 4050

    ''' <summary>
    ''' 36 is also Poveternostne_vplyvy.
    ''' </summary>
    <Description("Poveternostné vplyvy [36]")>
    <DC.OrderByValue(32)>
    Poveternostné_vplyvy = 36

    <Description("Štrajk [1086]")>
    <DC.OrderByValue(33)>
    Štrajk = 1086

    ''' <summary>
    ''' Here 61, 221 and 72 follow order 34–36 with no numeric pattern. 61 and 72 have unaccented
    ''' aliases below, and 221 has none.
    ''' </summary>
    <Description("Výkon funkcie [61]")>
    <DC.OrderByValue(34)>
    Výkon_funkcie = 61

    <Description("Väzba a odňatie slobody [221]")>
    <DC.OrderByValue(35)>
    Väzba_a_odňatie_slobody = 221

    <Description("Zánik podporného obdobia [72]")>
    <DC.OrderByValue(36)>
    Zánik_podporného_obdobia = 72

    ''' <summary>
    ''' Value 1 with order 37. Osetrovne below is another name for it, while
    ''' Ochorenie_Osetrovne_dni_2 is a different value.
    ''' </summary>
    <Description("Ošetrovné - platné do 31.03.2021 [1]")>
    <DC.OrderByValue(37)>
    Ošetrovné = 1

    ' 2024-08-29 zmena
    <Description("Služobná cesta (FP) [900]")>
    <DC.OrderByValue(38)>
    Služobná_cesta = 900


    ' 2024-12-20 zmena
    <Description("Sick days [4830]")>
    <DC.OrderByValue(39)>
    Sick_days = 4830

    ''' <summary>
    ''' Order 40 closes the labelled list, but orders 41–64 already belong to the block from 4851
    ''' below, so the next free order number is 65.
    ''' </summary>
    <Description("Rekondičný pobyt [4850]")>
    <DC.OrderByValue(40)>
    Rekondičný_pobyt = 4850

    ' Other names the payroll calculation (VypocetMzdy.20/.32) uses for the members above: sickness
    ' from a work injury or an occupational disease is the work injury case, child care (70 %) is
    ' handled with maternity.
    Materske = Materské
    Nemoc_Pracovny_uraz = Pracovný_úraz
    Nemoc_Choroba_z_povolania = Pracovný_úraz
    Starostlivosť_o_dieťa_70_RP = Materské

    ' Kinds another version of the program names (014 EditZiadankaTyp removes them from its picker); values and display order follow the last member.
    <DC.OrderByValue(41)> Nie = 4851
    ''' <summary>
    ''' Values 4851–4874 and orders 41–64 rise together, so order equals value minus 4810. Nie above
    ''' is 4851 with order 41, and this member is 4852 with order 42.
    ''' </summary>
    <DC.OrderByValue(42)> DovolenkaNeplatnePolovicna = 4852
    <DC.OrderByValue(43)> SluzobnaCestaPN = 4853
    <DC.OrderByValue(44)> PN_Nemocenske_Dlho_ako_3_8_dni = 4854
    <DC.OrderByValue(45)> DovolenkaRocnaDovoleny = 4855
    <DC.OrderByValue(46)> PN_NAhradyDoLimitu = 4856
    <DC.OrderByValue(47)> DovolenkaRocnaNedeliteľná = 4857
    <DC.OrderByValue(48)> NeplatnePolovicneNemocenske = 4858
    <DC.OrderByValue(49)> PN_DovolenkaTatoPolovicna = 4859
    <DC.OrderByValue(50)> NahradneVolnoKudaMimoPN = 4860
    <DC.OrderByValue(51)> NahradneVoľnoZManzelstva = 4861
    <DC.OrderByValue(52)> ocrDovolenkaRocnaHodinova = 4862
    <DC.OrderByValue(53)> NahradneVoľnoSÚkonomVS_NVS_S = 4863
    <DC.OrderByValue(54)> NV_DO_MAX_1_5_hod = 4864
    <DC.OrderByValue(55)> NahradneVolnoDoMax_3_hod = 4865
    <DC.OrderByValue(56)> NahradneVoľnoDost_4_Po_MIN_5smer = 4866
    <DC.OrderByValue(57)> NahradneVoľnoDo_Min_2hod_KratkodobeUvolnenieJednotlivé_eSvaloDoMAX_1_5_hod = 4867
    <DC.OrderByValue(58)> NahrVolnoKratkodobUvoln_eSvaloAleboKrUvolnenie = 4868
    <DC.OrderByValue(59)> OCR_eSvaloAleboKratkodobeUvolnenie_A_do_max_1_5 = 4869
    <DC.OrderByValue(60)> NahrVolnoKratkodobUvoln_eSvaloAleboKrUvolnenie_Min_3Vycistit = 4870
    <DC.OrderByValue(61)> ZamestnanecAleboRodic_LenZaPlatOdmena = 4871
    <DC.OrderByValue(62)> MaterskaPrvaPomoc = 4872
    <DC.OrderByValue(63)> RehabilitacnyPobyt = 4873
    ''' <summary>
    ''' Brackets are needed because Default is a Visual Basic keyword. The value is 4874, not 0, so
    ''' an unset field never holds it.
    ''' </summary>
    <DC.OrderByValue(64)> [Default] = 4874
    ''' <summary>
    ''' From here on, members are marked Browsable(False) and carry neither a label nor an order
    ''' number. New values continue one by one from 4875.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> OsetrovaneClena_Nemocenske = 4875 ' 003 TlacakELDP: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> ChorobaCLAZamestnanca_522 = 4876
    <System.ComponentModel.Browsable(False)> PlatenePN_ModParagraf = 4877
    <System.ComponentModel.Browsable(False)> PlatenePN_ModParagrafHodina = 4878
    <System.ComponentModel.Browsable(False)> SvatokKrempy = 4879
    <System.ComponentModel.Browsable(False)> StkNemocenske = 4880
    ''' <summary>
    ''' Sviatok (4881), StatneSviatky (4886) and SvatokKrempy (4879) are three separate values.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Sviatok = 4881
    <System.ComponentModel.Browsable(False)> PlneratoceRefundacioSocialnychNahrad = 4882
    <System.ComponentModel.Browsable(False)> VychovneOpatreniaOSOPresRoboticiParagraf = 4883
    <System.ComponentModel.Browsable(False)> PlnenieVerejPovinnostiSti = 4884
    <System.ComponentModel.Browsable(False)> RepasoveMedziny = 4885
    <System.ComponentModel.Browsable(False)> StatneSviatky = 4886
    ''' <summary>
    ''' PN reuses the 0 of Nemoc. No member holds 4887, and the sequence resumes at 4888.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> PN = Nemoc
    <System.ComponentModel.Browsable(False)> PAMMaterskaPNNariadena = 4888
    <System.ComponentModel.Browsable(False)> TlacivoPODNepritomnost = 4889
    <System.ComponentModel.Browsable(False)> PlneUvolnenie = 4890
    <System.ComponentModel.Browsable(False)> PNV = 4891
    <System.ComponentModel.Browsable(False)> OP = 4892
    <System.ComponentModel.Browsable(False)> TU = 4893
    <System.ComponentModel.Browsable(False)> ULN_ques_nemocenske_davky = 4894
    <System.ComponentModel.Browsable(False)> OSS = 4895
    <System.ComponentModel.Browsable(False)> OSS45 = 4896
    <System.ComponentModel.Browsable(False)> Rodicovska_dovolenka = Rodičovská_dovolenka ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> NeplateneVoľno = Neplatené_voľno
    <System.ComponentModel.Browsable(False)> HuSV = 4897
    <System.ComponentModel.Browsable(False)> HuDovolenka = 4898
    <System.ComponentModel.Browsable(False)> Poplatky_od_AKK = 4899
    <System.ComponentModel.Browsable(False)> Pokuty_Zamestnanec = 4900
    <System.ComponentModel.Browsable(False)> HuNahradneVolno = 4901
    <System.ComponentModel.Browsable(False)> HuLekar = 4902
    <System.ComponentModel.Browsable(False)> HuZvlastne = 4903
    <System.ComponentModel.Browsable(False)> HuLekSPrislusnFinancie = 4904
    <System.ComponentModel.Browsable(False)> HuOstatnaNemoc = 4905
    <System.ComponentModel.Browsable(False)> DovolenkaNeskola = 4906
    <System.ComponentModel.Browsable(False)> NeplVol = Neplatené_voľno
    <System.ComponentModel.Browsable(False)> Ozdrav = 4907
    <System.ComponentModel.Browsable(False)> SluzNeschopnost = 4908
    <System.ComponentModel.Browsable(False)> OsetrJatru = 4909
    <System.ComponentModel.Browsable(False)> OsetrJatruHodinove = 4910
    <System.ComponentModel.Browsable(False)> Zener_pren = 4911
    <System.ComponentModel.Browsable(False)> UmrtieNeni = 4912
    <System.ComponentModel.Browsable(False)> DovolenkaNadNar = 4913
    <System.ComponentModel.Browsable(False)> PrikazNemoc = 4914
    <System.ComponentModel.Browsable(False)> Prekazky = 4915
    <System.ComponentModel.Browsable(False)> HuOsetreniePriSm = 4916
    <System.ComponentModel.Browsable(False)> D = 4917
    ''' <summary>
    ''' Dovolenka is another name for Riadna_dovolenka, 1009, the kind listed first.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Dovolenka = Riadna_dovolenka
    <System.ComponentModel.Browsable(False)> NeplatenePV = 4918
    <System.ComponentModel.Browsable(False)> COVID_19 = 4919
    <System.ComponentModel.Browsable(False)> PruvodcaTZP = 4920
    <System.ComponentModel.Browsable(False)> HuZvlastneHodinove = 4921
    <System.ComponentModel.Browsable(False)> PN_3_dni_a_pomoc = 4922
    <System.ComponentModel.Browsable(False)> PVsNahradou = Pracovné_voľno_s_náhradou
    <System.ComponentModel.Browsable(False)> PVsNahradouNesl = PV_s_náhradou_nesledované
    <System.ComponentModel.Browsable(False)> SprevClenaRodiny = Sprevádzanie_člena_rodiny
    <System.ComponentModel.Browsable(False)> OCR14 = Ošetrovné14d
    <System.ComponentModel.Browsable(False)> OCR90 = Ošetrovné90d
    <System.ComponentModel.Browsable(False)> OCRBezObmedz = Ošetrovné_bez_obmedzenia
    <System.ComponentModel.Browsable(False)> PracUraz = Pracovný_úraz
    <System.ComponentModel.Browsable(False)> NemocBezNahrady = Nemoc_BezNP
    <System.ComponentModel.Browsable(False)> NahradneVolno = Náhradné_voľno
    <System.ComponentModel.Browsable(False)> NahradneVolnoBezNahrady = Náhradné_voľno_bez_náhrady
    <System.ComponentModel.Browsable(False)> SkolskeVolno = Školské_voľno
    <System.ComponentModel.Browsable(False)> KlzaveVolno = Kĺzavé_voľno
    ''' <summary>
    ''' New values resume at 4923 after the aliases above, which take no numbers of their own.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> OCR_NEODUHODA_SA_OCR_NA_CSSZ = 4923
    <System.ComponentModel.Browsable(False)> NARODENIE_DIETATA = 4924
    <System.ComponentModel.Browsable(False)> MATERSKA = Materské
    <System.ComponentModel.Browsable(False)> MATERSKA_DEFINITIVNE_od_11_2022 = 4925
    <System.ComponentModel.Browsable(False)> OCR_CSSZ = 4926
    <System.ComponentModel.Browsable(False)> CELODENNE_SLUZOBNE_CESTY = 4927
    <System.ComponentModel.Browsable(False)> sluzobna_cesta_v_EU = 4928
    <System.ComponentModel.Browsable(False)> NEMOC_2 = 4929
    <System.ComponentModel.Browsable(False)> OCR = 4930
    <System.ComponentModel.Browsable(False)> DNI_STAROSTLIVOSTI_O_DIETA = 4931
    <System.ComponentModel.Browsable(False)> OSOBNE_VOLNO = 4932
    <System.ComponentModel.Browsable(False)> kratkodobe_poskytnutie_technickej_pomoci__cl_145_ods_2_zz = 4933
    <System.ComponentModel.Browsable(False)> Odovzdanie_krvi__MS_ = 4934
    <System.ComponentModel.Browsable(False)> DARCOVSKE_VOLNO = 4935
    <System.ComponentModel.Browsable(False)> OPATROVATEL_KU_ZAMESTNANCOVI = 4936
    <System.ComponentModel.Browsable(False)> OCR_SPECIALIZAČNÝ_ODBOR = 4937
    <System.ComponentModel.Browsable(False)> Zakonne_volno_platene = 4938
    <System.ComponentModel.Browsable(False)> Osetrovne = Ošetrovné
    ''' <summary>
    ''' 4939 is a new value, while Ochorenie_Osetrovne_dni_90 just below reuses 590. Similar names
    ''' here do not mean equal values.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Ochorenie_Osetrovne_dni_2 = 4939
    <System.ComponentModel.Browsable(False)> Ochorenie_Osetrovne_dni_90 = Ošetrovné90d
    <System.ComponentModel.Browsable(False)> Pracovny_uraz = Pracovný_úraz
    <System.ComponentModel.Browsable(False)> Nepracovny_uraz = Nepracovný_úraz
    <System.ComponentModel.Browsable(False)> PV_s_nahradou_nesledovana = PV_s_náhradou_nesledované
    <System.ComponentModel.Browsable(False)> PV_odbory__zamestnanecke_rady = PV_odbory_a_zamestnanecká_rada
    <System.ComponentModel.Browsable(False)> Pracovne_volno_bez_nahrady_NS = 4940
    <System.ComponentModel.Browsable(False)> Sprevadzanie_clena_rodiny = Sprevádzanie_člena_rodiny
    <System.ComponentModel.Browsable(False)> Nahradne_volno_1011 = Náhradné_voľno
    <System.ComponentModel.Browsable(False)> Skolske_volno = Školské_voľno
    ''' <summary>
    ''' 4941 and 4942 (this member and the next) equal neither Neplatené_voľno (1014) nor each
    ''' other.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Neplatene_volno_13 = 4941
    <System.ComponentModel.Browsable(False)> Neplatene_volno_14 = 4942
    <System.ComponentModel.Browsable(False)> Absencia_bez_kratenia_dovolenky_17 = Absencia_bez_krátenia_dovolenky
    <System.ComponentModel.Browsable(False)> Absencia_kratenie_dovolenky_2_dni_18 = Absencia_krátenie_dovolenky_2_dni
    <System.ComponentModel.Browsable(False)> Nariadene_volno_60_zamestnavatelom = Nariadené_voľno_60_percent_zamestnávateľom
    <System.ComponentModel.Browsable(False)> Nariadene_volno_60_zamestnavatelom_1980 = 4943
    <System.ComponentModel.Browsable(False)> Nariadene_volno_60_zamestnavatelom_1980_II = 4944
    ''' <summary>
    ''' 4945 is the highest value, so the next unused number for a new kind is 4946.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Stratk = 4945
    <System.ComponentModel.Browsable(False)> Nahradne_volno_bez_nahrady_211 = Náhradné_voľno_bez_náhrady
    <System.ComponentModel.Browsable(False)> Poveternostne_vplyvy = Poveternostné_vplyvy
    <System.ComponentModel.Browsable(False)> Vykon_funkcie = Výkon_funkcie
    ''' <summary>
    ''' Another name for 72, like Vykon_funkcie for 61 just above. Parsing either name yields the
    ''' same value as the labelled member.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Zanik_podpornej_doby = Zánik_podporného_obdobia
End Enum

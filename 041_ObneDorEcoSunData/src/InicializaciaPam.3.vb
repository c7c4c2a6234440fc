' Walks a fixed catalogue of payroll item definitions through TestMzdovejPolozky, one call per
' item, inside a single method of the partial class InicializaciaPam. Each call passes the shared
' unit of work uow, an item code, a Slovak label, a number and a linked code that is either empty
' or names another item in the list. Before the list, zoznamDMP is rebuilt as a collection of
' tDefiniciaMzdovaPolozka over the same uow. After the list, NoveMzdovePolozkyEcosunPam,
' DoplnParametreMzdovychPoloziek, NastavDoplnujuceParametrePolozky and
' KontrolaPoloziekTlaceMzdovehoListu run in that order, each on that same uow.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class InicializaciaPam

#Region "MzdovePolozky"

	''' <summary>
	''' Returns nothing. Its effect is the work done by the calls below on uow and zoznamDMP. The
	''' arguments after uow are, in order: the code, the display label, a number, and the linked
	''' code.
	''' </summary>
	Sub DefiniciaMzdovychPoloziek(lAplikaciaData As AplikaciaData)

		' zoznamDMP is replaced with a new collection bound to uow before any item is passed, so
		' every call below gets the same unit of work that the collection uses. Calling the method
		' again builds a fresh collection instead of reusing the earlier one.
		zoznamDMP = New XPCollectionSun(Of tDefiniciaMzdovaPolozka)(uow)

		' Items whose labels count days or hours take numbers from 400 to 2800, and none of them
		' carries a linked code. The money items further down point back at them through their
		' last argument.
		TestMzdovejPolozky(uow, "M126", "Odpracované dni v mes.", 400, "")
		TestMzdovejPolozky(uow, "M127", "Odpracované hodiny v mes.", 500, "")
		' M327 and M427 split worked hours into úkol and réžia. M329 and M429, at 11002 and 11003,
		' name these two codes as their linked codes.
		TestMzdovejPolozky(uow, "M327", "Odpracované hodiny - úkol", 510, "")
		TestMzdovejPolozky(uow, "M427", "Odpracované hodiny - réžia", 520, "")
		' Each absence-hours item from M139 to M197 has a money counterpart in the 14000–14700
		' range that links back to it. For example, M145 at 800 is the linked code of M146 at
		' 14200.
		TestMzdovejPolozky(uow, "M139", "Počet hodín dovolenka", 600, "")
		TestMzdovejPolozky(uow, "M195", "Poč.hod. prepl. dov.", 700, "")
		TestMzdovejPolozky(uow, "M145", "Prac.voľno s náhradou (hod.)", 800, "")
		TestMzdovejPolozky(uow, "M2_1452", "PV s náhradou nesledované (hod.)", 900, "")
		TestMzdovejPolozky(uow, "M2_1456", "PV Odbory, zam.rada (hod.)", 910, "")
		TestMzdovejPolozky(uow, "M2_1453", "Prac.voľno bez náhrady (hod.)", 1000, "")
		TestMzdovejPolozky(uow, "M2_1454", "Sprev.čl.rodiny (hod.)", 1100, "")
		TestMzdovejPolozky(uow, "M3_1454", "Sprev.čl.rod. dieťa (hod.)", 1150, "")
		TestMzdovejPolozky(uow, "M2_1455", "Školské voľno (hod.)", 1200, "")
		TestMzdovejPolozky(uow, "M197", "Poč.hod.nahr.vol.", 1300, "")
		' The nariadené voľno hours M183, M4183, M4184, M4185 and M5183 take 1400 and 1408–1411.
		' They are linked from M170, M4170, M4174, M4175 and M5170, which take 14800 and
		' 14808–14811.
		TestMzdovejPolozky(uow, "M183", "Poč.hod. nariad.voľno", 1400, "") 'su od zamestnanca 440-min. ZP.
		TestMzdovejPolozky(uow, "M4183", "Poč.hod. nariad.voľno 80%", 1408, "") 'novy zamestnanec 440-8*ZakMesaDoprac/ZakMesaInd..hodiny narizene od zamestnanca 80% z nahrady
		TestMzdovejPolozky(uow, "M4184", "Poč.hod. 80% Kurzarbeit", 1409, "")  'hodiny v Kurzarbeit - neznama vyska
		TestMzdovejPolozky(uow, "M4185", "Poč.hod. 80-100% Kurzarbeit", 1410, "") 'nariadene hodiny od zamestnavatela zaplatene na 100% alebo 80%
		TestMzdovejPolozky(uow, "M5183", "Poč.hod. nariad.voľno 100%", 1411, "") 'novy zamestnanec 440-8*ZakMesaDoprac/ZakMesaInd..hodiny narizene od zamestnanca 100%
		TestMzdovejPolozky(uow, "M2_183", "Poč.hod.povet. vplyvy", 1450, "")
		TestMzdovejPolozky(uow, "M2_1086", "Poč.hod. štrajk", 1452, "")
		' Saturday, Sunday, night, difficult-environment and standby hours each come as a plain
		' item plus a 'ZP' item two or four numbers higher (1500/1502, 1510/1512, 1900/1902,
		' 2100/2102, 2200/2204). The surcharges between 11975 and 12504 keep the same pairing
		' through their linked codes.
		TestMzdovejPolozky(uow, "M916", "Poč. hodín v sobotu", 1500, "")
		TestMzdovejPolozky(uow, "M2_916", "Poč. hodín v sobotu ZP", 1502, "")
		TestMzdovejPolozky(uow, "M9162", "Poč. hodín v nedeľu", 1510, "")
		TestMzdovejPolozky(uow, "M2_9162", "Poč. hodín v nedeľu ZP", 1512, "")
		' The overtime hours at 1600–1720 are the linked codes of the overtime surcharges M148,
		' M2148, M149 and M31034, which take 11950–11964.
		TestMzdovejPolozky(uow, "M917", "Poč.hod.nadčas.25 %", 1600, "")
		TestMzdovejPolozky(uow, "M2917", "Poč.hod.nadčas.35 %", 1650, "")
		TestMzdovejPolozky(uow, "M918", "Poč.hod.nadč. 0-100 %", 1700, "")
		TestMzdovejPolozky(uow, "M3918", "Poč. hod. nadčas v zahraničí", 1720, "")
		TestMzdovejPolozky(uow, "M919", "Poč.hod.vo sviatok", 1800, "")
		TestMzdovejPolozky(uow, "M920", "Poč.hod.nočný prípl.", 1900, "")
		TestMzdovejPolozky(uow, "M3_920", "Poč.hod.nočný prípl. ZP", 1902, "")
		TestMzdovejPolozky(uow, "M1_291", "Hod.prípl.sťaž a zdr.škod.pr.", 1950, "")
		TestMzdovejPolozky(uow, "M921", "Poč.hod.prípl.II.sm.", 2000, "")
		TestMzdovejPolozky(uow, "M922", "Poč.hod.sťaž. prostr.", 2100, "")
		TestMzdovejPolozky(uow, "M3922", "Poč.hod.sťaž. prostr. ZP", 2102, "")
		TestMzdovejPolozky(uow, "M2_9044", "Poč.hod.výkon.prípl.", 2110, "")
		TestMzdovejPolozky(uow, "M2_9045", "Poč.hod.zvárač.prípl.", 2120, "")
		TestMzdovejPolozky(uow, "M2_90115", "Poč.hod.prítomn.prémia", 2130, "")
		TestMzdovejPolozky(uow, "M181", "Poč. hod. pohot. služba", 2200, "")
		TestMzdovejPolozky(uow, "M3181", "Poč. hod. pohot. služba ZP", 2204, "")
		TestMzdovejPolozky(uow, "M2_181", "Poč. hod. neakt. na pracov.", 2220, "")
		' M1_138 counts days and is the linked code of M1_136 at 15900. M1_136 is the last money
		' item called before the three zero-numbered entries.
		TestMzdovejPolozky(uow, "M1_138", "Dni náhrada príjmu", 2300, "")
		TestMzdovejPolozky(uow, "M138", "Dni PN,Ošetrov.,Mater.", 2400, "")
		TestMzdovejPolozky(uow, "M165", "Absencia v hodinách", 2500, "")
		' M036 is called here but takes 1520, between the Sunday hours, so the numbers do not
		' follow the order of the calls. Its money item M037 at 12100 links back to it.
		TestMzdovejPolozky(uow, "M036", "Poč.hod.práce vo sv.", 1520, "")
		TestMzdovejPolozky(uow, "M180", "Poč. hod. nepl.voľno", 2700, "")
		' For the per-country worked hours, M2_627 takes 520, the same number as M427 above, and
		' the other countries then take 521–527.
		TestMzdovejPolozky(uow, "M2_627", "Odpr. hodiny Nemecko", 520, "")
		TestMzdovejPolozky(uow, "M2_631", "Odpr. hodiny Česko", 521, "")
		TestMzdovejPolozky(uow, "M2_637", "Odpr. hodiny Francúzko", 522, "")
		TestMzdovejPolozky(uow, "M2_647", "Odpr. hodiny Taliansko", 524, "")
		TestMzdovejPolozky(uow, "M2_657", "Odpr. hodiny Rakúsko", 525, "")
		TestMzdovejPolozky(uow, "M2_667", "Odpr. hodiny Írsko", 527, "")
		' A second set of country hours, with the M3_ prefix, takes 550–557 and feeds the wages
		' M3_129, M3_149, M3_130, M3_150 and M3_159. M3_127 and M3_126 both take 550.
		TestMzdovejPolozky(uow, "M3_127", "Odpr. hod. Nemecko", 550, "")
		TestMzdovejPolozky(uow, "M3_918", "Hodiny nadčas Nemecko", 552, "")
		TestMzdovejPolozky(uow, "M2_714", "Hod. vyrovnanie KPČ", 2800, "")
		TestMzdovejPolozky(uow, "M3_126", "Odpr. hod. Česko", 550, "")
		TestMzdovejPolozky(uow, "M3_919", "Hodiny nadčas Česko", 556, "")
		TestMzdovejPolozky(uow, "M3_659", "Odpr. hod. Poľsko", 557, "")
		' Codes of the form M<three digits>_127 are country hours at even numbers from 560 to 576.
		' The matching wage carries the same prefix with _129, so M578_127 is the linked code of
		' M578_129.
		TestMzdovejPolozky(uow, "M578_127", "Odprac. hodiny Nórsko", 560, "") 'Norway
		TestMzdovejPolozky(uow, "M246_127", "Odprac. hodiny Fínsko", 562, "") 'Finland
		TestMzdovejPolozky(uow, "M056_127", "Odprac. hodiny Belgicko", 564, "") 'Belgicko
		TestMzdovejPolozky(uow, "M528_127", "Odprac. hodiny Holandsko", 566, "") 'Holland
		TestMzdovejPolozky(uow, "M208_127", "Odprac. hodiny Dánsko", 568, "") 'Denmark
		TestMzdovejPolozky(uow, "M752_127", "Odprac. hodiny Švédsko", 570, "") 'Sweden
		TestMzdovejPolozky(uow, "M442_127", "Odprac. hodiny Luxembursko", 572, "") 'Luxemburg
		TestMzdovejPolozky(uow, "M616_127", "Odprac. hodiny Poľsko", 574, "") 'Poland
		TestMzdovejPolozky(uow, "M791_127", "Odprac. hodiny Španielsko", 576, "") 'Španielsko
		' M4830, M4852 and M4851 take 620–632. M4830 and M4851 are linked from M4930 and M4850 at
		' 11512 and 11514, while the day count M4852 has no money item in this list.
		TestMzdovejPolozky(uow, "M4830", "Poč. hodín Sick days", 620, "")
		TestMzdovejPolozky(uow, "M4852", "Počet kal. dní rekondičný pobyt", 630, "")
		TestMzdovejPolozky(uow, "M4851", "Počet hodín rekondičný pobyt", 632, "")
		' Money items start here at 11000. Every nonempty linked code from here on names a code
		' passed in an earlier call, except M829 just below, which names its own code.
		TestMzdovejPolozky(uow, "M129", "Základná mesačná mzda", 11000, "")
		TestMzdovejPolozky(uow, "M829", "Príjem zdanený v zahraničí", 11001, "M829")
		TestMzdovejPolozky(uow, "M329", "Jednicová mzda-úkol", 11002, "M327")
		TestMzdovejPolozky(uow, "M429", "Jednicová mzda-réžia", 11003, "M427")
		TestMzdovejPolozky(uow, "M1_529", "Odmena z funkčného platu", 11005, "")
		TestMzdovejPolozky(uow, "M2_290", "Odmena - súťaž", 11702, "")
		' Each country wage names its own country's hours item. For example, M2_629 at 11010 links
		' to M2_627 at 520, and M2_669 at 11017 links to M2_667 at 527.
		TestMzdovejPolozky(uow, "M2_629", "Mzda Nemecko", 11010, "M2_627")
		TestMzdovejPolozky(uow, "M2_630", "Mzda Česko", 11011, "M2_631")
		TestMzdovejPolozky(uow, "M2_639", "Mzda Francúzko", 11012, "M2_637")
		' The nine M<three digits>_129 wages from Nórsko to Španielsko all take 11013, so the
		' number does not tell them apart; only their codes and linked codes do.
		TestMzdovejPolozky(uow, "M578_129", "Mzda Nórsko", 11013, "M578_127")
		TestMzdovejPolozky(uow, "M246_129", "Mzda Fínsko", 11013, "M246_127")
		TestMzdovejPolozky(uow, "M056_129", "Mzda Belgicko", 11013, "M056_127")
		TestMzdovejPolozky(uow, "M528_129", "Mzda Holandsko", 11013, "M528_127")
		TestMzdovejPolozky(uow, "M208_129", "Mzda Dánsko", 11013, "M208_127")
		TestMzdovejPolozky(uow, "M752_129", "Mzda Švédsko", 11013, "M752_127")
		TestMzdovejPolozky(uow, "M442_129", "Mzda Luxembursko", 11013, "M442_127")
		TestMzdovejPolozky(uow, "M616_129", "Mzda Poľsko", 11013, "M616_127")
		TestMzdovejPolozky(uow, "M791_129", "Mzda Španielsko", 11013, "M791_127")
		TestMzdovejPolozky(uow, "M2_649", "Mzda Taliansko", 11014, "M2_647")
		TestMzdovejPolozky(uow, "M2_659", "Mzda Rakúsko", 11016, "M2_657")
		TestMzdovejPolozky(uow, "M2_669", "Mzda Írsko", 11017, "M2_667")
		' M3_129, M3_130 and M3_159 link to the M3_ worked hours, while the overtime wages M3_149
		' and M3_150 link to the overtime hours M3_918 and M3_919.
		TestMzdovejPolozky(uow, "M3_129", "Mzda Nemecko zdanená", 11020, "M3_127")
		'kalk. nadcas                               550
		TestMzdovejPolozky(uow, "M3_149", "Mzda nadčas Nemecko", 11022, "M3_918")
		TestMzdovejPolozky(uow, "M3_130", "Mzda Česko zdanená", 11024, "M3_126")
		TestMzdovejPolozky(uow, "M3_150", "Mzda nadčas Česko", 11025, "M3_919")
		TestMzdovejPolozky(uow, "M3_159", "Mzda Poľsko zdanená", 11027, "M3_659")
		' The wage components from M2_1291 to M1_113 (11030–11070) have no hours item. The only
		' exception is M2_713, which links to the balancing hours M2_714 at 2800.
		TestMzdovejPolozky(uow, "M2_1291", "Mzda úkolová", 11030, "")
		TestMzdovejPolozky(uow, "M2_1292", "Mzda časová", 11040, "")
		TestMzdovejPolozky(uow, "M1_129", "Osobný plat", 11050, "")
		TestMzdovejPolozky(uow, "M2_713", "Vyrovnanie konta PČ", 11055, "M2_714")
		TestMzdovejPolozky(uow, "M1_110", "Zvýšenie tarifného platu", 11060, "")
		TestMzdovejPolozky(uow, "M1_113", "Vyrovnanie funkčného platu", 11070, "")
		TestMzdovejPolozky(uow, "M2_991", "Odmena na zmluvu", 11080, "")
		' M2_149 at 11100 carries no linked code, unlike the overtime surcharges M148 and M149
		' further down, which each name an hours item.
		TestMzdovejPolozky(uow, "M2_149", "Mzda za nadčas", 11100, "")
		TestMzdovejPolozky(uow, "M1_501", "Pohyblivá zložka", 11110, "")
		TestMzdovejPolozky(uow, "M4501", "Odmena manažéra", 11115, "")
		' The bonuses and premiums from 11200 to 11299 carry no linked code, apart from M2_20115,
		' which names the hours item M2_90115 at 2130.
		TestMzdovejPolozky(uow, "M801", "Osobné ohodnotenie", 11200, "")
		TestMzdovejPolozky(uow, "M3311", "Prémia z marže 1", 11210, "")
		TestMzdovejPolozky(uow, "M3312", "Prémia z marže 2", 11220, "")
		TestMzdovejPolozky(uow, "M3313", "Mimoriadna prémia", 11230, "")
		TestMzdovejPolozky(uow, "M803", "Prémie", 11250, "")
		TestMzdovejPolozky(uow, "M8032", "Prémie z tržby", 11253, "")
		TestMzdovejPolozky(uow, "M2_0111", "Úkolová prémia", 11260, "")
		TestMzdovejPolozky(uow, "M2_0112", "Výkonnostná prémia", 11270, "")
		TestMzdovejPolozky(uow, "M2_0113", "Osobitná prémia", 11280, "")
		TestMzdovejPolozky(uow, "M2_0114", "Nadstavbová prémia", 11290, "")
		TestMzdovejPolozky(uow, "M2_20115", "Prítomnostná prémia", 11292, "M2_90115")
		TestMzdovejPolozky(uow, "M2_0116", "Dochádzková prémia", 11296, "")
		TestMzdovejPolozky(uow, "M2_0117", "Prémie pauza", 11298, "")
		TestMzdovejPolozky(uow, "M8039", "Krátenie prémií", 11299, "")
		TestMzdovejPolozky(uow, "M808", "Príplatok za riadenie", 11300, "")
		TestMzdovejPolozky(uow, "M1_191", "Prípl.sťaž a zdr.škod.pr.", 11350, "M1_291")
		TestMzdovejPolozky(uow, "M809", "Príplatok za nepodnikanie", 11400, "")
		TestMzdovejPolozky(uow, "M810", "Osobitný príplatok", 11500, "")
		TestMzdovejPolozky(uow, "M4810", "Stabilizačný príplatok", 11510, "")
		TestMzdovejPolozky(uow, "M4930", "Sick days", 11512, "M4830")
		TestMzdovejPolozky(uow, "M4850", "Náhrada - rekondičný pobyt", 11514, "M4851")
		' The allowances from M2_809 to M2_113 take 11550–11562. M1_112 at 11556 is called after
		' M3_111 at 11557, which is another place where call order and number differ.
		TestMzdovejPolozky(uow, "M2_809", "Príplatok-triedny učiteľ", 11550, "")
		TestMzdovejPolozky(uow, "M1_111", "Príplatok uvádzajúceho PZ a OZ", 11555, "")
		TestMzdovejPolozky(uow, "M3_111", "Príplatok začínajúceho PZ a OZ", 11557, "")
		TestMzdovejPolozky(uow, "M1_112", "Príplatok kreditový", 11556, "")
		TestMzdovejPolozky(uow, "M2_112", "Príplatok za profesijný rozvoj", 11558, "")
		TestMzdovejPolozky(uow, "M2_113", "Príplatok za hodnotenie ped.,odb. zam.", 11562, "")
		TestMzdovejPolozky(uow, "M2_810", "Krúžková činnosť", 11570, "")
		TestMzdovejPolozky(uow, "M3_910", "Kompenzačný príspevok", 11572, "")
		TestMzdovejPolozky(uow, "M3_930", "Kompenzačný prísp. pre zdravotníkov", 11573, "")
		TestMzdovejPolozky(uow, "M3411", "Výjazd", 11575, "")
		TestMzdovejPolozky(uow, "M185", "Fond vedúceho", 11600, "")
		' The rewards run from 11700 to 11920. Some numbers repeat across unrelated items: M4_186
		' shares 11702 with M2_290 above, and M3500 shares 11910 with M3412.
		TestMzdovejPolozky(uow, "M186", "Odmeny", 11700, "")
		TestMzdovejPolozky(uow, "M4_186", "Odmeny dovolenkové/vianočné", 11702, "")
		TestMzdovejPolozky(uow, "M5186", "Mimoriadna odmena", 11704, "")
		TestMzdovejPolozky(uow, "M2_186", "Odmena za mat. skúšky", 11710, "")
		TestMzdovejPolozky(uow, "M2_192", "Odmena pracovný tútor", 11712, "")
		TestMzdovejPolozky(uow, "M2_193", "Odmena pracovný mentor", 11714, "")
		TestMzdovejPolozky(uow, "M2_194", "Náborová odmena", 11716, "")
		TestMzdovejPolozky(uow, "M2_296", "Mesačná odmena majstra", 11718, "")
		TestMzdovejPolozky(uow, "M3_186", "Odm. z KZ vyš.st. vo VS", 11720, "")
		TestMzdovejPolozky(uow, "M33186", "Výkonnostný bonus", 11725, "")
		TestMzdovejPolozky(uow, "M33196", "Mechanizačný bonus", 11730, "")
		TestMzdovejPolozky(uow, "M33206", "VZV bonus", 11735, "")
		TestMzdovejPolozky(uow, "M33216", "Lisovací bonus STW", 11740, "")
		TestMzdovejPolozky(uow, "M33226", "Lisovací bonus PIR", 11745, "")
		TestMzdovejPolozky(uow, "M33236", "Teamleader bonus", 11750, "")
		TestMzdovejPolozky(uow, "M34011", "Mesačná motivačná odmena", 11760, "")
		TestMzdovejPolozky(uow, "M189", "Odmeny kvartálne", 11800, "")
		TestMzdovejPolozky(uow, "M174", "Odmeny kvartalne II", 11850, "")
		TestMzdovejPolozky(uow, "M5173", "Ročný dochádzkový bonus", 11856, "")
		TestMzdovejPolozky(uow, "M6173", "Dovolenková odmena", 11862, "")
		TestMzdovejPolozky(uow, "M6273", "Vianočná odmena", 11868, "")
		TestMzdovejPolozky(uow, "M173", "Ročné odmeny", 11900, "")
		TestMzdovejPolozky(uow, "M3_173", "Odmena trinásty plat", 11902, "")
		TestMzdovejPolozky(uow, "M4_173", "Prémie hospodársky výsledok", 11904, "")
		TestMzdovejPolozky(uow, "M3_273", "Odmena štrnásty plat", 11906, "")
		TestMzdovejPolozky(uow, "M6186", "Odmeny II.", 11908, "")
		TestMzdovejPolozky(uow, "M3412", "Odmena z fondu vedúceho", 11910, "")
		TestMzdovejPolozky(uow, "M3413", "Individuálna motivácia štvrťročná", 11915, "")
		TestMzdovejPolozky(uow, "M3414", "Kolektívna motivácia štvrťročná", 11920, "")
		TestMzdovejPolozky(uow, "M3500", "Odmena za kvalitu", 11910, "")
		' In the surcharge block from here to M2_182, every item except M2160 names an hours item
		' as its linked code.
		TestMzdovejPolozky(uow, "M148", "Prípl. za nadčas 25%", 11950, "M917")
		TestMzdovejPolozky(uow, "M2148", "Prípl. za nadčas 35%", 11954, "M2917")
		TestMzdovejPolozky(uow, "M149", "Prípl.za nadčas 0-100%", 11960, "M918")
		TestMzdovejPolozky(uow, "M31034", "Prípl. za nadčas v zahraničí", 11964, "M3918")
		TestMzdovejPolozky(uow, "M147", "Príplatok za Sobotu", 11975, "M916")
		TestMzdovejPolozky(uow, "M2_147", "Príplatok za Sobotu ZP", 11976, "M2_916") 'viz. CISPR 46/2009 priplatok ZP nic nezdani. Vydano v Norsku a znovu potvrdeno 2/2024
		TestMzdovejPolozky(uow, "M1471", "Príplatok za Nedeľu", 11982, "M9162")
		TestMzdovejPolozky(uow, "M2_1471", "Príplatok za Nedeľu ZP", 11983, "M2_9162")
		TestMzdovejPolozky(uow, "M037", "Prípl. za prácu vo sv.", 12100, "M036")
		TestMzdovejPolozky(uow, "M151", "Nočný príplatok", 12200, "M920")
		TestMzdovejPolozky(uow, "M3_151", "Nočný príplatok ZP", 12204, "M3_920")
		TestMzdovejPolozky(uow, "M2160", "Príplatok za vedenie mot. vozidla", 12205, "")
		TestMzdovejPolozky(uow, "M152", "Príplatok za II. smenu", 12300, "M921")
		TestMzdovejPolozky(uow, "M153", "Prípl.za staž. prostr.", 12400, "M922")
		TestMzdovejPolozky(uow, "M3153", "Prípl.za staž. prostr. ZP", 12402, "M3922")
		TestMzdovejPolozky(uow, "M2_1044", "Výkonnostný príplatok", 12410, "M2_9044")
		TestMzdovejPolozky(uow, "M2_1045", "Zváračský príplatok", 12420, "M2_9045")
		TestMzdovejPolozky(uow, "M182", "Pohotovostná služba", 12500, "M181")
		TestMzdovejPolozky(uow, "M3182", "Pohotovostná služba ZP", 12504, "M3181")
		TestMzdovejPolozky(uow, "M2_182", "Neakt. časť na pracovisku", 12520, "M2_181")
		' The contributions, profit shares and social-fund items from M190 to M2302 take
		' 12600–12806 with no linked code. M2_195 and M2_190 both take 12650, and M2_1962 at 12662
		' is called before M2_196 at 12660.
		TestMzdovejPolozky(uow, "M190", "Finančný príspevok", 12600, "")
		TestMzdovejPolozky(uow, "M5190", "Finančný príspevok na internet", 12620, "")
		TestMzdovejPolozky(uow, "M2_195", "Cestovné náhrady zdanené", 12650, "")
		TestMzdovejPolozky(uow, "M2_190", "Iné nepeňažné benefity", 12650, "")
		TestMzdovejPolozky(uow, "M2_1962", "Podiely zo zisku II", 12662, "")
		TestMzdovejPolozky(uow, "M2_196", "Podiely zo zisku", 12660, "")
		TestMzdovejPolozky(uow, "M2_197", "Podiely na zisku", 12667, "")
		TestMzdovejPolozky(uow, "M2_297", "Podiely na zisku", 12668, "")
		TestMzdovejPolozky(uow, "M2000", "Sociálny fond", 12700, "")
		TestMzdovejPolozky(uow, "M2001", "Soc.fond,nepenaz.plnenie", 12800, "")
		TestMzdovejPolozky(uow, "M2301", "Benefit na vzdelávanie (SF)", 12804, "")
		TestMzdovejPolozky(uow, "M2302", "Preventívna zdrav. prehl. (SF)", 12806, "")
		' The housing, recreation and competition contributions take 40340–40358, far above the
		' neighbouring 12xxx items. M179 below takes 15799, so numbers are not assigned by
		' position in the list.
		TestMzdovejPolozky(uow, "M3900", "Prísp. na štátom podporované bývanie", 40340, "")
		TestMzdovejPolozky(uow, "M3900VZ", "Prísp. na štátom podpor. bývanie VZ", 40341, "")
		TestMzdovejPolozky(uow, "M2100", "Príspevok na rekreáciu", 40350, "")
		TestMzdovejPolozky(uow, "M2200", "Prísp. na šport. činnosť dieťaťa", 40354, "")
		TestMzdovejPolozky(uow, "M2105", "Prísp. na rekreáciu za min. kal. rok", 40356, "")
		TestMzdovejPolozky(uow, "M2400", "Zamestnanecká súťaž", 40358, "")
		TestMzdovejPolozky(uow, "M179", "Dopl.do min.mzdy", 15799, "")
		' M802 and M822, at 12405 and 12409, fall numerically between M153 at 12400 and M2_1044 at
		' 12410, although they are called much later.
		TestMzdovejPolozky(uow, "M802", "Iné mesačné príplatky", 12405, "")
		TestMzdovejPolozky(uow, "M822", "Prémiový príplatok", 12409, "")
		TestMzdovejPolozky(uow, "M155", "Dopl.pri prer.podľa ZP", 13200, "")
		TestMzdovejPolozky(uow, "M172", "Zlepšovacie návrhy", 13300, "")
		TestMzdovejPolozky(uow, "M1750", "Jubileum", 13500, "")
		TestMzdovejPolozky(uow, "M1751", "Jubileum II", 13600, "")
		TestMzdovejPolozky(uow, "M176", "Odstupné", 13700, "")
		TestMzdovejPolozky(uow, "M2_400", "Príspevok ÚP", 13780, "")
		TestMzdovejPolozky(uow, "M2_410", "Príspevok ÚP odvod ZP", 13785, "")
		TestMzdovejPolozky(uow, "M168", "Odchodné", 13800, "")
		TestMzdovejPolozky(uow, "M2_168", "Odmena pri odchode na SD", 13820, "")
		TestMzdovejPolozky(uow, "M169", "Prac. činnosť (iná)", 13900, "")
		TestMzdovejPolozky(uow, "M7_300", "Dochádzkový benefit", 13910, "")
		TestMzdovejPolozky(uow, "M7_310", "Vernostný benefit", 13920, "")
		TestMzdovejPolozky(uow, "M3229", "Náhrada mzdy §69", 13930, "")
		' The compensation items from 14000 to 15100 mostly link back to the absence and free-time
		' hours. Paired labels often differ only in '(hod.)' versus '(Eur)': for example, M2_1463
		' '(Eur)' names M2_1453 '(hod.)'.
		TestMzdovejPolozky(uow, "M142", "Náhrada za dovolenku", 14000, "M139")
		TestMzdovejPolozky(uow, "M171", "Náhr.za nevyčer. dov.", 14100, "M195")
		TestMzdovejPolozky(uow, "M146", "Pracovné voľno s náhradou (Eur)", 14200, "M145")
		TestMzdovejPolozky(uow, "M2_1462", "PV s náhradou nesledované (Eur)", 14300, "M2_1452")
		TestMzdovejPolozky(uow, "M2_1466", "PV Odbory, zam.rada (Eur)", 14310, "M2_1456")
		TestMzdovejPolozky(uow, "M2_1463", "Prac.voľno bez náhrady (Eur)", 14400, "M2_1453")
		TestMzdovejPolozky(uow, "M2_1464", "Sprev.čl.rodiny (Eur)", 14500, "M2_1454")
		TestMzdovejPolozky(uow, "M3_1464", "Sprev.čl.rodiny dieťa (Eur)", 14550, "M3_1454")
		TestMzdovejPolozky(uow, "M2_1465", "Školské voľno (Eur)", 14600, "M2_1455")
		TestMzdovejPolozky(uow, "M167", "Náhradné voľno", 14700, "M197")
		TestMzdovejPolozky(uow, "M170", "Nariadené voľno zamest.", 14800, "M183")
		TestMzdovejPolozky(uow, "M4170", "Nariadené voľno zamest. 80%", 14808, "M4183") 'novy zamestnanec 440-8*ZakMesaDoprac/ZakMesaInd.
		TestMzdovejPolozky(uow, "M4174", "Nariadené voľno 80% Kurzarbeit", 14809, "M4184") 'novy zamestnanec hodiny narizene od zamestnanca 80% z nahrady
		TestMzdovejPolozky(uow, "M4175", "Nariadené voľno 80-100% Kurzarbeit", 14810, "M4185") 'nariadene hodiny od zamestnavatela zaplatene na 100% alebo 80%
		TestMzdovejPolozky(uow, "M5170", "Nariadené voľno zamest.100%", 14811, "M5183") 'novy zamestnanec
		' M4180 at 14815 is the one item in the nariadené voľno money block with an empty linked
		' code.
		TestMzdovejPolozky(uow, "M4180", "Doplatok k nariadenému voľnu Kurzarbeit", 14815, "")

		' M2_170 and M150 link to the weather hours M2_183 and the holiday hours M919. M156,
		' called between them, has no linked code.
		TestMzdovejPolozky(uow, "M2_170", "Poveternostné vplyvy", 14850, "M2_183")
		TestMzdovejPolozky(uow, "M156", "Náhr.strat.zárobku PU", 14900, "")
		TestMzdovejPolozky(uow, "M150", "Náhrada za sviatok", 15100, "M919")
		' The payments from M177 to M2_250 take 15200–15798 with no linked code. M790 and M792,
		' called near the end, take 15410 and 15420 and so fall inside this range.
		TestMzdovejPolozky(uow, "M177", "Odmena spoločník", 15200, "")
		TestMzdovejPolozky(uow, "M2_177", "Odmena konateľ", 15250, "")
		TestMzdovejPolozky(uow, "M034", "Odmena DOZORNA RADA", 15300, "")
		TestMzdovejPolozky(uow, "M178", "Dohoda o VP", 15400, "")
		TestMzdovejPolozky(uow, "M787", "Odborný výcvik", 15407, "")
		TestMzdovejPolozky(uow, "M1870", "Dohoda o BČ/PČ", 15600, "")
		TestMzdovejPolozky(uow, "M1873", "Náhrada odmeny z dohody", 15606, "")
		TestMzdovejPolozky(uow, "M2870", "Dohoda o PČ na výkon sezónnej práce", 15650, "")
		TestMzdovejPolozky(uow, "M2_710", "Konkurenčná klauzula", 15790, "")
		TestMzdovejPolozky(uow, "M2_250", "Odmena volebná komisia", 15798, "")
		TestMzdovejPolozky(uow, "M1_136", "Náhrada príjmu", 15900, "M1_138")
		' Codes 103, 7103 and 107 have no M prefix and are the only entries passed 0 as their
		' number. The codes 123, 3123 and 2123 below also lack the prefix, but take 16800, 16806
		' and 16900.
		TestMzdovejPolozky(uow, "103", "Zdravotné poistenie zamestnanec", 0, "")
		TestMzdovejPolozky(uow, "7103", "Dopočet do sumy minimálneho preddavku ZP", 0, "")
		TestMzdovejPolozky(uow, "107", "Zdravotné poistenie zamestnávateľ", 0, "")
		' The employee-side items take 16650–16703, and their employer-side counterparts take
		' 61035–61203. For example, M2_803 at 16650 pairs with M2_807 at 61041, and M2_903 at
		' 16670 pairs with M2_907 at 61090.
		TestMzdovejPolozky(uow, "M2_801", "Vrátene poist.z predch.rokov", 16652, "")
		TestMzdovejPolozky(uow, "M2_803", "ZP BPD zamestnanca", 16650, "")
		TestMzdovejPolozky(uow, "M2_804", "NP BPD zamestnanca", 16653, "")
		TestMzdovejPolozky(uow, "M2_812", "SP BPD zamestnanca", 16654, "")
		TestMzdovejPolozky(uow, "M2_8022", "IP BPD zamestnanca", 16655, "")
		TestMzdovejPolozky(uow, "M2_805", "PvN BPD zamestnanca", 16656, "")
		TestMzdovejPolozky(uow, "M9829", "Poistné z príjmu zdanenemu v zahr.", 16662, "")
		TestMzdovejPolozky(uow, "M2_903", "Ročné zúčt. ZP zamestnanec", 16670, "")
		' M9123 at 16750 is called just before 123 at 16800, and is followed by 3123 and 2123.
		TestMzdovejPolozky(uow, "M9123", "Zaklad mesacnej dane", 16750, "")
		TestMzdovejPolozky(uow, "123", "Preddavky na daň", 16800, "")
		TestMzdovejPolozky(uow, "3123", "Daň v inom štáte EU", 16806, "")
		TestMzdovejPolozky(uow, "2123", "Daňový bonus", 16900, "")
		' The annual settlement and bonus items M964 to M2_966 take 17200–17257. The advances and
		' the deduction M804, M805 and M130 follow at 17300–17600.
		TestMzdovejPolozky(uow, "M964", "Ročné zúčtovanie dane", 17200, "")
		TestMzdovejPolozky(uow, "M2_964", "Daňový bonus z RZD", 17250, "")
		TestMzdovejPolozky(uow, "M3_964", "Daňový bonus predošlé zdaň. obd.", 17252, "")
		TestMzdovejPolozky(uow, "M2_965", "Zamestnanecká prémia", 17255, "")
		TestMzdovejPolozky(uow, "M2_966", "Daňový bonus na zapl.úroky", 17257, "")
		TestMzdovejPolozky(uow, "M804", "Riadna záloha", 17300, "")
		TestMzdovejPolozky(uow, "M805", "Mimoriadna záloha", 17400, "")
		TestMzdovejPolozky(uow, "M130", "Zrážky odbory", 17600, "")
		' M970 to M973 take 40100–40400. That range also holds the 40340–40358 contributions
		' called earlier, so M972 at 40300 is numbered below M3900 at 40340 though it is called
		' later.
		TestMzdovejPolozky(uow, "M970", "Zmätky", 40100, "")
		TestMzdovejPolozky(uow, "M971", "Škody", 40200, "")
		TestMzdovejPolozky(uow, "M972", "Stravné", 40300, "")
		TestMzdovejPolozky(uow, "M973", "Záväzok zamestnanca", 40400, "")
		' The items M188 to M191 take 50300–50400. M4_188 and M2_C2188 both take 50360, and
		' M2_2188 at 50355 is called after items numbered up to 50365.
		TestMzdovejPolozky(uow, "M188", "Nepeňažné plnenie", 50300, "")
		TestMzdovejPolozky(uow, "M5188", "PHM nad rámec zákona", 50320, "")
		TestMzdovejPolozky(uow, "M2_188", "Nepeňažné plnenie VZ", 50350, "")
		TestMzdovejPolozky(uow, "M6_188", "Nep. plnenie 1% z OC auta", 50352, "")
		TestMzdovejPolozky(uow, "M6_198", "Nep. plnenie 0,5% z OC auta", 50354, "")
		TestMzdovejPolozky(uow, "M4_188", "Nepeňažné plnenie (max.500€)", 50360, "")
		TestMzdovejPolozky(uow, "M3_388", "Nepeň.príspevok na ubytovanie", 50362, "")
		TestMzdovejPolozky(uow, "M3388VZ", "Nepeň.príspevok na ubyt.(24mes) VZ", 50363, "")
		TestMzdovejPolozky(uow, "M3_488", "Nepeň.príspevok na ubytovanie do 24mes", 50364, "")
		TestMzdovejPolozky(uow, "M3488VZ", "Nepeň.prísp. na ubyt.(Do 24mes) VZ", 50365, "")
		TestMzdovejPolozky(uow, "M2_2188", "Navýšené nepeňažné plnenie", 50355, "")
		TestMzdovejPolozky(uow, "M2_C2188", "Čisté navýšené nep. plnenie", 50360, "")
		TestMzdovejPolozky(uow, "M191", "Naturálna mzda", 50400, "")
		' From M980 on, items take 60800 and up. M985 and M3_972 share 60810, and M2_980 and
		' M2_288 share 60850.
		TestMzdovejPolozky(uow, "M980", "Cestovný príkaz", 60800, "")
		TestMzdovejPolozky(uow, "M985", "Náklady pri domáckej práci", 60810, "")
		TestMzdovejPolozky(uow, "M3_972", "Záloha na stravu (inf.)", 60810, "")
		TestMzdovejPolozky(uow, "M2_701", "Vreckové VZ SP+ZP", 60830, "")
		TestMzdovejPolozky(uow, "M2_702", "Vreckové", 60835, "")
		TestMzdovejPolozky(uow, "M2_980", "Suma na prac. prostriedky", 60850, "")
		TestMzdovejPolozky(uow, "M2_288", "Čiastka oslobodená od dane", 60850, "")
		' The items from M3_288 to M2_205 step by three from 60900 to 60939. The exceptions are
		' M5_308, M5_318 and M3_990, at 60910–60912, which break the step.
		TestMzdovejPolozky(uow, "M3_288", "Prísp.na stravné-záloha", 60900, "")
		TestMzdovejPolozky(uow, "M3_981", "Stravné fin. prísp.-záloha", 60903, "")
		TestMzdovejPolozky(uow, "M3_308", "Nárok na FP zamestnávateľ", 60906, "")
		TestMzdovejPolozky(uow, "M3_318", "Nárok na FP sociálny fond", 60909, "")
		TestMzdovejPolozky(uow, "M5_308", "Nárok stravné zamestnávateľ", 60910, "")
		TestMzdovejPolozky(uow, "M5_318", "Nárok stravné sociálny fond", 60911, "")
		TestMzdovejPolozky(uow, "M3_990", "Vyrovnanie fin. príspevku", 60912, "")
		TestMzdovejPolozky(uow, "M4_981", "E-stravenka - záloha", 60915, "")
		TestMzdovejPolozky(uow, "M4_308", "E-stravenka nárok zamestnávateľ", 60918, "")
		TestMzdovejPolozky(uow, "M4_318", "E-stravenka nárok SF", 60921, "")
		TestMzdovejPolozky(uow, "M4_990", "Vyrovnanie E-stravenka", 60924, "")
		TestMzdovejPolozky(uow, "M3_328", "FP na stravu zdaniteľný", 60927, "")
		TestMzdovejPolozky(uow, "M4_328", "E-stravenka zdaniteľná", 60930, "")
		TestMzdovejPolozky(uow, "M2_981", "Fin. príspevok na stravu", 60933, "")
		TestMzdovejPolozky(uow, "M4_328", "Stravný lístok zdaniteľný", 60936, "")
		TestMzdovejPolozky(uow, "M2_205", "Sociálna výpomoc zo SF", 60939, "")
		' The employer-side numbers are not ascending in call order here: M2_8109 takes 61043
		' after M2_816 and M2_8062 at 61051 and 61052.
		TestMzdovejPolozky(uow, "M2_8012", "Vrát.poist.z predch.rokov zamestnávateľ", 61035, "")
		TestMzdovejPolozky(uow, "M2_807", "ZP BPD zamestnávateľa", 61041, "")
		TestMzdovejPolozky(uow, "M2_808", "NP BPD zamestnávateľa", 61042, "")
		TestMzdovejPolozky(uow, "M2_816", "SP BPD zamestnávateľ", 61051, "")
		TestMzdovejPolozky(uow, "M2_8062", "IP BPD zamestnávateľ", 61052, "")
		TestMzdovejPolozky(uow, "M2_8109", "PvN BPD zamestnávateľ", 61043, "")
		TestMzdovejPolozky(uow, "M2_81065", "ÚP BPD zamestnávateľ", 61055, "")
		TestMzdovejPolozky(uow, "M2_81063", "GP BPD zamestnávateľ", 61058, "")
		TestMzdovejPolozky(uow, "M2_81064", "RfS BPD zamestnávateľ", 61062, "")
		TestMzdovejPolozky(uow, "M2_907", "Ročné zúčt. ZP zamestnávateľ", 61090, "")
		TestMzdovejPolozky(uow, "M2_909", "Vrátene poistné po kontrole", 61100, "")
		TestMzdovejPolozky(uow, "MZPztel", "Príspevok na ŽP zamtel", 61110, "")
		' M790, M792 and the two DDS return items are called after the employer items. Their
		' numbers 15410, 15420, 16703 and 61203 place them among the agreement payments, the
		' employee side and the employer side respectively.
		TestMzdovejPolozky(uow, "M790", "Podnikové štipendium", 15410, "")
		TestMzdovejPolozky(uow, "M792", "Odmena za prácu - duálne vzdelávanie", 15420, "")
		TestMzdovejPolozky(uow, "DDSVratZNec", "Vrátenie príspevku DDS zamestnanec", 16703, "")
		TestMzdovejPolozky(uow, "DDSVratZTel", "Vrátenie príspevku DDS zamestnávateľ", 61203, "")
		' Called only after every fixed item above has gone through TestMzdovejPolozky, with the
		' same uow.
		NoveMzdovePolozkyEcosunPam(uow)
		' Follows NoveMzdovePolozkyEcosunPam and precedes the two commented calls below, so it
		' runs after both the fixed list and that call.
		DoplnParametreMzdovychPoloziek(uow)

		'Nastavenie priznakov dolezitych polozeiek o které sa opiera výpočet
		NastavDoplnujuceParametrePolozky(uow)

		'Test položiek ktoré musia byť definované pre tlač mzdového listu
		KontrolaPoloziekTlaceMzdovehoListu(uow)

	End Sub

#End Region

End Class

' Groups for the DPH report, each tied to the report rows and legal sections named in its
' description. Members with an r prefix hold the older layout at values 10 to 180 in steps of ten;
' members with a v21_ prefix hold the later layout at 21030 to 21170, so the two ranges never
' overlap and a stored number shows which layout it came from.
Imports System.ComponentModel
''' <summary>
''' Žiadny = 0 marks no group; every other value is a positive multiple of ten.
''' </summary>
Public Enum eSkupinaVykazuDPH
    Žiadny = 0
    ''' <summary>
    ''' Names spell the rows in the description's parenthesis: r01020304 covers rows 01 to 04, r15
    ''' row 15 alone.
    ''' </summary>
    <Description("Dodanie tovaru a služby podľa § 8 a 9 zákona a daň podľa §81 zákona (r. 01,02 a r.03,04)")>
    r01020304 = 10
    <Description("Nadobudnutie tovaru v tuzemsku podľa § 11 a 11a zákona (r. 05,06 a r. 07,08)")>
    r05060708 = 20
    <Description("Tovar a služba, pri ktorých príjemca platí daň podľa § 69 ods. 2 a 9 až 12 zákona (r. 9,10)")>
    r0910 = 30
    <Description("Služby, pri ktorých príjemca platí daň podľa § 69 ods. 3 zákona (r. 11,12)")>
    r1112 = 40
    <Description("Tovary, pri ktorých druhý odberateľ platí daň podľa § 69 ods. 7 zákona (r. 13, r. 14)")>
    r1314 = 50
    <Description("Dodanie tovarov a služieb s oslobodením od dane  §28 až 43, §46, §47, §48 ods. 8, §67  ods. 3, 65 ods. 7 (r. 15)")>
    r15 = 60
    <Description("Dodanie tovarov a služieb s oslobodením od dane  § 43 ods. 1 a 4 zákona (r. 16)")>
    r16 = 70
    <Description("Dodanie tovarov a služieb s oslobodením od dane  § 46, 47 a § 48 ods.8 zákona (r. 17)")>
    r17 = 80
    <Description("Daňová povinnosť pri zrušení registrácie podľa § 81 zákona (r. 18)")>
    r18 = 90
    <Description("Odpočítanie dane celkom § 49 až 54a zákona (r. 20, 21)")>
    r2021 = 100
    <Description("Odpočítanie dane celkom § 51 ods. 1 písm. a) zákona (r. 22,23)")>
    r2223 = 110
    <Description("Odpočítanie dane celkom § 51 ods. 1 písm. d) zákona (r. 24,25)")>
    r2425 = 120
    <Description("Rozdiel v základe dane a v dani po oprave podľa § ods. 1 až 3 zákona [+/-] (r. 26, 27)")>
    r2627 = 130
    <Description("Oprava odpočítanej dane podľa § 53 zákona [+/-] (r. 28)")>
    r28 = 140
    <Description("Odpočítanie dane pri registrácii platiteľa dane podľa § 55 zákona (r. 29)")>
    r29 = 150
    <Description("Vrátenie dane cestujúcim pri vývoze tovaru podľa § 68 zákona (r. 30)")>
    r30 = 160
    ''' <summary>
    ''' The two triangular-trade groups, r35 and r36, have no v21_ counterpart, and neither do
    ''' r01020304 and r05060708.
    ''' </summary>
    <Description("Trojstranný obchod podľa § 45 zákona nadobudnutie prvým odberateľom (r. 35)")>
    r35 = 170
    <Description("Trojstranný obchod podľa § 45 zákona dodanie tovaru prvým odberateľom (r. 36)")>
    r36 = 180

    ' zmena roceniky 2021 
    <Description("Tovar a služba, pri ktorých príjemca platí daň podľa § 69 ods. 2,3 a 9 až 12 zákona (r. 9,10)")>
    v21_r0910 = 21030 '30
    ''' <summary>
    ''' The v21_ values add 21000 to a step of ten, so V21_r1112 is 21000 plus 40.
    ''' </summary>
    <Description("Tovary, pri ktorých druhý odberateľ platí daň podľa § 69 ods. 7 zákona (r. 11, r. 12)")>
    V21_r1112 = 21040 ' 40 stará hodnota  načítavanie vykazu predtým 
    <Description("Dodanie tovarov a služieb s oslobodením od dane  §28 až 43, §46, §47, §48 ods. 8, §67  ods. 3, 65 ods. 7 (r. 13)")>
    v21_r13 = 21050
    <Description("Dodanie tovarov a služieb s oslobodením od dane  § 43 ods. 1 a 4 zákona (r. 14)")>
    v21_r14 = 21060
    <Description("Dodanie tovarov a služieb s oslobodením od dane  § 46, 47 a § 48 ods.8 zákona (r. 15)")>
    v21_r15 = 21070
    ''' <summary>
    ''' v21_r16 covers the §48ca, §48d and §48e tax, which no older member names.
    ''' </summary>
    <Description("Daň podľa  §48ca ods.2, §48d ods.15 a §48e ods.3,6 a 8 zákona (r. 16)")>
    v21_r16 = 21080
    <Description("Odpočítanie dane celkom §49 až 52 a §54 až 54d zákona (r. 18, 19)")>
    v21_r1819 = 21090
    <Description("Odpočítanie dane celkom §51 ods.1 písm. a) zákona (r. 20, 21)")>
    v21_r2021 = 21100
    <Description("Odpočítanie dane celkom §51 ods.1 písm. d) zákona (r. 22, 23)")>
    v21_r2223 = 21110
    <Description("Rozdiel v základe dane a v dani po oprave podľa §25 ods. 1 až 3, §65 ods.10 a 11 zákona [+/-] (r. 24, 25)")>
    v21_r2425 = 21120
    <Description("Rozdiel v základe dane a v dani podľa §25a zákona [+/-] (r. 26, 27)")>
    v21_r2627 = 21130
    ''' <summary>
    ''' Corrections of deducted tax are split in the v21_ set between §53/53a (row 28) and §53b (row
    ''' 29).
    ''' </summary>
    <Description("Oprava odpočítanej dane podľa § 53  a 53a zákona [+/-] (r. 28)")>
    v21_r28 = 21140
    <Description("Oprava odpočítanej dane podľa §53b zákona [+/-] (r. 29)")>
    v21_r29 = 21150
    <Description("Odpočítanie dane pri registrácii platiteľa dane podľa § 55 zákona (r. 30)")>
    v21_r30 = 21160
    ''' <summary>
    ''' v21_r31 is the highest value, 21170; the older set tops out at r36 = 180.
    ''' </summary>
    <Description("Vrátenie dane cestujúcim pri vývoze tovaru podľa § 60 zákona (r. 31)")>
    v21_r31 = 21170

End Enum

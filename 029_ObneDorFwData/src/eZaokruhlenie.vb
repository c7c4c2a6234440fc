' Rounding step for amounts. For the described members the value is a negated power of ten: the
' step is 10 to the power of minus the value, so -3 gives 1000, 0 gives 1 and 2 gives 0.01, as
' their descriptions show. Päťky 705 and Nezaokrúhlovať 999 break that rule and are cases of their
' own. OrderByValue sets display order apart from the numbers, and every later name aliases one of
' the twelve described values.
Imports System.Web.UI.WebControls

Public Enum eZaokruhlenie
    ''' <summary>
    ''' OrderByValue numbers run 0 to 11 in declaration order; sorted by them Päťky falls between
    ''' Desiatky and Jednotky, whereas sorted by value (705) it would come after
    ''' ŠesťDesatinnýchMiest.
    ''' </summary>
    <System.ComponentModel.Description("1000 - tisícky")>
    <DescriptionEN("1000 - thousands")>
    <OrderByValue(0)>
    Tisícky = -3
    <System.ComponentModel.Description("100 - stovky")>
    <DescriptionEN("100 - hundreds")>
    <OrderByValue(1)>
    Stovky = -2
    <System.ComponentModel.Description("10 - desiatky")>
    <DescriptionEN("10 - tens")>
    <OrderByValue(2)>
    Desiatky = -1
    ''' <summary>
    ''' 705 is not an exponent: read as one it would give a step of 10^-705 rather than 5, so it has
    ''' to be tested for before that formula is used.
    ''' </summary>
    <System.ComponentModel.Description("5 - celé päťky")>
    <DescriptionEN("5 - multiples of five")>
    <OrderByValue(3)>
    Päťky = 705
    ''' <summary>
    ''' Jednotky is 0, the value an unset field of this type holds, so an uninitialised setting
    ''' reads as whole units.
    ''' </summary>
    <System.ComponentModel.Description("1 - jednotky")>
    <DescriptionEN("1 - units")>
    <OrderByValue(4)>
    Jednotky = 0
    <System.ComponentModel.Description("0.1 - desatiny")>
    <DescriptionEN("0.1 - tenths")>
    <OrderByValue(5)>
    Desatiny = 1
    ''' <summary>
    ''' Worked case: Stotiny 2 gives a step of 10^-2 = 0.01, so 12.3456 rounds to 12.35.
    ''' </summary>
    <System.ComponentModel.Description("0.01 - stotiny")>
    <DescriptionEN("0.01 - hundredths")>
    <OrderByValue(6)>
    Stotiny = 2
    <System.ComponentModel.Description("0.001 - tisíciny")>
    <DescriptionEN("0.001 - thousandths")>
    <OrderByValue(7)>
    Tisíciny = 3
    <System.ComponentModel.Description("0.0001 - desaťtisíciny")>
    <DescriptionEN("0.0001 - ten-thousandths")>
    <OrderByValue(8)>
    Desaťtisíciny = 4
    <System.ComponentModel.Description("0.00001 - 5 desatinných miest")>
    <DescriptionEN("0.00001 - 5 decimal places")>
    <OrderByValue(9)>
    PätDesatinnýchMiest = 5
    <System.ComponentModel.Description("0.000001 - 6 desatinných miest")>
    <DescriptionEN("0.000001 - 6 decimal places")>
    <OrderByValue(10)>
    ŠesťDesatinnýchMiest = 6
    ''' <summary>
    ''' 999 marks no rounding, not an exponent; _999 and Zaokruhlenie_999 below spell out the same
    ''' number.
    ''' </summary>
    <System.ComponentModel.Description("Nezaokrúhlovať")>
    <DescriptionEN("Do not round")>
    <OrderByValue(11)>
    Nezaokrúhlovať = 999
    ' Names other files of the program use for these members.
    cele_Close = Jednotky
    ''' <summary>
    ''' Cele_Dole, Cele_Hore and cele_Close all equal Jednotky, so the value carries no rounding
    ''' direction.
    ''' </summary>
    Cele_Dole = Jednotky
    Cele_Hore = Jednotky
    Cele = Jednotky
    zobrazovat1desatinne = Desatiny
    form = Stotiny
    formulare = Tisíciny
    formulare_4 = Desaťtisíciny
    formulare_5 = PätDesatinnýchMiest
    formulare_6 = ŠesťDesatinnýchMiest
    ' Names other files of the program use: no rounding, cents (the usual money rounding), whole units, and the other steps.
    NaCenty = Stotiny
    cislo = Stotiny
    Netto = Stotiny
    NaDveDesatinne = Stotiny
    BezZaokruhlenia = Nezaokrúhlovať
    PrepoctyOasis = Stotiny
    DveDesatinne = Stotiny
    ProCeny = Stotiny
    Cele_Koruny = Jednotky
    Nezaokruhlovat = Nezaokrúhlovať
    e2 = Stotiny
    PodlaNastavenia = Stotiny
    Koruna = Jednotky
    Nic = Nezaokrúhlovať
    NaDesatiny = Desatiny
    NaDesatinyNahor = Desatiny
    NaCele = Jednotky
    NaPäty = Päťky
    NaSoty = Stovky
    Normalne = Stotiny
    zaokruhlenie2miestne = Stotiny
    NaDveDesatinneMiesta = Stotiny
    Zaokruhligeneralizuj_bez_desatin = Jednotky
    ByMena = Stotiny
    NajblizsiaStovka = Stovky
    Haliere = Stotiny
    NaStotiny = Stotiny
    Na_2_Desatinne_miesta = Stotiny
    Ziadne = Nezaokrúhlovať
    PodlaNastaveniaVSysteme = Stotiny
    Bez_zaokruhlovania = Nezaokrúhlovať
    Desatinne_miesta_4 = Desaťtisíciny
    Desatinne_miesta_3 = Tisíciny
    Desatinne_miesta_2 = Stotiny
    Desatinne_miesta_1 = Desatiny
    Na_celé_čísla = Jednotky
    CentsSystem = Stotiny
    Na_desiatky = Desiatky
    Na_stovky = Stovky
    Na_tisícky = Tisícky
    doKoruny = Jednotky
    DvaDesatinne = Stotiny
    BezZaokr = Nezaokrúhlovať
    Matematicky = Stotiny
    Norm = Stotiny
    bez = Nezaokrúhlovať
    zdeditZosystemuPodFiremneUdaje = Stotiny
    ziadne_zaokruhlovanie = Nezaokrúhlovať
    ''' <summary>
    ''' do_5_halierov, do_2_centov and do_5_centov equal Stotiny (0.01) like do_1_centa; no member
    ''' rounds to a 0.02 or 0.05 step.
    ''' </summary>
    do_5_halierov = Stotiny
    do_1_centa = Stotiny
    do_2_centov = Stotiny
    do_5_centov = Stotiny
    KU5 = PätDesatinnýchMiest
    K4 = Desaťtisíciny
    K3 = Tisíciny
    K2 = Stotiny
    K1 = Desatiny
    K0 = Jednotky
    EnumDec2 = Stotiny
    standard = Stotiny
    eZaokruhlenie37 = Stotiny
    ''' <summary>
    ''' The cent names follow the same scale: 1 cent is 0.01 (2), 10 cents 0.1 (1), 100 cents one
    ''' unit (0).
    ''' </summary>
    Na_1_Cent = Stotiny
    Na_10_Cent = Desatiny
    Na_100_Cent = Jednotky
    Na2DesatinneMiesta = Stotiny
    Koncovy_doklad = Stotiny
    Bez_zaokruhlenia = Nezaokrúhlovať
    NeZaokruhluj = Nezaokrúhlovať
    Predajne_ceny = Stotiny
    PrepocetNaCelkuNaDolove = Jednotky
    Automaticky = Stotiny
    Do1 = Jednotky
    Do01 = Desatiny
    Nasobky2 = Jednotky
    AUCt = Stotiny
    Predvolene = Stotiny
    Nezaokruhluje = Nezaokrúhlovať
    Dve = Stotiny
    iNastaveny = Stotiny
    Koruny = Jednotky
    Na_dve_desatinne_miesta = Stotiny
    Nedefinovane = Nezaokrúhlovať
    Norma = Stotiny
    ZaokruhlenieFENREVEL = Stotiny
    Nebude = Nezaokrúhlovať
    _999 = Nezaokrúhlovať
    Zaokruhlenie_999 = Nezaokrúhlovať
    Podľa_nastavenia = Stotiny
    Nezaokruhľovať = Nezaokrúhlovať
    Nenastavene = Nezaokrúhlovať
    Ekonomicky = Stotiny
    Okruhlo = Stotiny
    X2 = Stotiny
    Žiadne = Nezaokrúhlovať
    Styri = Desaťtisíciny
    Obchodné = Stotiny
    Zaokr = Stotiny
    Dvajato_desatinne = Stotiny
    zZiadneZaokruhlenie = Nezaokrúhlovať
End Enum

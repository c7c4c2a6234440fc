' Declares integer-backed enumerations whose members name fixed codes. Most members carry a
' System.ComponentModel Description with Slovak wording, and some carry a DescriptionEN with
' English wording. A member with an explicit number takes that number; otherwise members count up
' from 0 in declaration order, so reordering them changes their values. Many members are marked
' Browsable(False), and several are aliases that reuse another member's number, so one value can
' have more than one name. The iscp2026 namespace holds enums that XmlSerializer writes and reads
' as the text given by XmlEnum, not as their integers.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Data
Imports System.Xml.Serialization

''' <summary>
''' Members have no explicit numbers, so they take 0 to 3 in declaration order
''' (tPamMzdyVypocetPolozky = 0, tPamPracovnyPomerParametre = 3); inserting a member anywhere but at
''' the end shifts the value of every member after it.
''' </summary>
Public Enum enumTabulka
    tPamMzdyVypocetPolozky
    tPamMzdyVypocet
    tPamPracovnyPomer
    tPamPracovnyPomerParametre
End Enum

''' <summary>
''' Neither member is 0, so an unset variable of this type holds 0, which matches no name and
''' converts to the text "0" rather than to a member name.
''' </summary>
Public Enum enumTypZavady
    Záručná = 10
    Pozáručná = 20
End Enum

''' <summary>
''' The numbers 10 and 20 are explicit codes, not positions; the Description gives the wording with
''' spaces that the underscored names cannot hold.
''' </summary>
Public Enum enumTypVykazuSP
    <Description("Mesačný výkaz poistného")> Mesačný_výkaz_poistného = 10
    <Description("Výkaz poistného")> Výkaz_poistného = 20
End Enum

''' <summary>
''' Numbers start at 30 and jump to 80, so they are explicit codes rather than counts; the three
''' members from 82 to 84 carry Browsable(False) but keep distinct values of their own.
''' </summary>
Public Enum enumTypImportovanehoCSV
    <Description("Individuálny import (csv)")> Csv_subor = 30
    <Description("Import stravného (csv)")> Stravne_CSV = 80
    <Description("Import prémie v percentách - M012 (csv)")> Premie_CSV = 81
    <System.ComponentModel.Browsable(False)> VysluchyPlatnychOliatnikovAutomaticky = 82 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> VysluchyPlatnychOliatnikov = 83
    <System.ComponentModel.Browsable(False)> KongresProgramPestovania = 84
End Enum

''' <summary>
''' DniNaOdstranenie and Dni are both 3, so they are one value under two names. They compare equal,
''' and converting 3 back to a name (ToString, Enum.GetName) returns one of the two without the
''' language fixing which, so no code can tell from the value which name was written.
''' </summary>
Public Enum enumTypTerminuOdstranenia
    <Description("V texte opatrenia")> V_texte_opatrenia = 0
    <Description("Pred uvedením do prevádzky")> Pred_uvedením_do_prevádzky = 1
    <Description("K dátumu")> K_dátumu = 2
    ' Members another version's 014 screens name (round 5, r5a); values follow the last member.
    <Description("Dni na odstránenie")> DniNaOdstranenie = 3
    ' r5c: a deadline counted in days (ImportExcelVTZ, 014)
    Dni = 3
End Enum

''' <summary>
''' Values run 0 and 1, then 10 to 15, with 2 to 9 unused; ordering by value puts every member from
''' Nie_je_schopné_prevádzky (10) after the two at 0 and 1, and the hidden Nezaradeny (15) is still
''' the highest value.
''' </summary>
Public Enum enumZavaznostNedostatku
    <Description("Je schopné prevádzky")> Je_schopné_prevádzky = 0
    <Description("Je schopné prevádzky po odstránení nedostatkov")> Je_schopné_prevádzky_po_odstránení_nedostatkov = 1
    <Description("Nie je schopné prevádzky")> Nie_je_schopné_prevádzky = 10
    <Description("Nie je schopné prevádzky a po odstránení nedostatkov je nutné vykonať odbornú činnosť")> Nie_je_schopné_prevádzky_a_po_odstránení_nedostatkov_je_nutné_vykonať_odbornú_činnosť = 11
    ' r5c: severities ImportExcelVTZ (014) gives new defect kinds
    Bezpečný = 12
    NajdolezitejsieMalo = 13
    V = 14
    ' s11 g035: the severity 035's EditKontrola gives a defect kind it creates (another version's name)
    <System.ComponentModel.Browsable(False)> Nezaradeny = 15
End Enum

''' <summary>
''' With no explicit numbers, Nič is 0 and Organizácia is 7, so Nič is also the value of any unset
''' field; each member pairs a Slovak Description with an English DescriptionEN.
''' </summary>
Public Enum enumUdajePrehliadky
    <Description("Nič")>
    <DescriptionEN("None")> Nič

    <Description("Prehliadka")>
    <DescriptionEN("Inspection")> Prehliadka

    <Description("Druh VTZ")>
    <DescriptionEN("VTZ type")> Druh_VTZ

    <Description("Druh prehliadky")>
    <DescriptionEN("Inspection kind")> Druh_prehliadky

    <Description("Vykonávateľ prehliadky")>
    <DescriptionEN("Inspection performer")> Vykonávateľ_prehliadky

    <Description("Evidenčné číslo zariadenia")>
    <DescriptionEN("Device registration number")> Evidenčné_číslo_zariadenia

    <Description("Názov zariadenia")>
    <DescriptionEN("Device name")> Názov_zariadenia

    <Description("Organizácia")>
    <DescriptionEN("Organization")> Organizácia
End Enum

''' <summary>
''' Same layout as enumUdajePrehliadky, with Druh_UTZ in place of Druh_VTZ. Because values come from
''' position, matching members get equal numbers (Druh_VTZ and Druh_UTZ are both 2). The two are
''' still separate types, so converting one to the other needs a cast through the integer.
''' </summary>
Public Enum enumUdajePrehliadkyUTZ

    <Description("Nič")>
    <DescriptionEN("None")> Nič

    <Description("Prehliadka")>
    <DescriptionEN("Inspection")> Prehliadka

    <Description("Druh UTZ")>
    <DescriptionEN("UTZ type")> Druh_UTZ

    <Description("Druh prehliadky")>
    <DescriptionEN("Inspection kind")> Druh_prehliadky

    <Description("Vykonávateľ prehliadky")>
    <DescriptionEN("Inspection performer")> Vykonávateľ_prehliadky

    <Description("Evidenčné číslo zariadenia")>
    <DescriptionEN("Device registration number")> Evidenčné_číslo_zariadenia

    <Description("Názov zariadenia")>
    <DescriptionEN("Device name")> Názov_zariadenia

    <Description("Organizácia")>
    <DescriptionEN("Organization")> Organizácia
End Enum

''' <summary>
''' Neuvedené is 0, so an unset field reads as Neuvedené; the other codes are spaced (10, 12, 20,
''' 22, …), and Oprava at 90 is the highest.
''' </summary>
Public Enum enumTypOdchylky

    <Description("Neuvedené")> Neuvedené = 0

    <Description("Čiastka")> Čiastka = 10
    <Description("Čiastka Kvartal")> Čiastka_Kvartal = 12
    <Description("Čas")> Čas = 20
    <Description("Čas Dátum")> Čas_dátum = 22
    <Description("Čas Percento")> Čas_percento = 24
    <Description("Čas Sadzba")> Čas_sadzba = 26
    <Description("Čas Základná sadzba")> Čas_ZaklSadzba = 27
    <Description("Čas Počet")> Čas_počet = 28
    ''' <summary>
    ''' Dátum (30) is declared before ČasDni_ZaklSadzba (29), so declaration order is not value
    ''' order: Enum.GetValues, which sorts by value, lists 29 before 30.
    ''' </summary>
    <Description("Dátum")> Dátum = 30
    <Description("Čas-dni Základná sadzba")> ČasDni_ZaklSadzba = 29
    <Description("Dátum Dátum")> Dátum_dátum = 32
    <Description("Dátum Percento")> Dátum_percento = 34
    <Description("Percento")> Percento = 40
    <Description("Sadzba Čas")> Sadzba_čas = 50
    <Description("Počet Sadzba")> Počet_Sadzba = 60
    <Description("Čiastka Hodnota")> Čiastka_Hodnota = 70
    <Description("Čas Čiastka")> Čas_Čiastka = 80
    'Ostatné
    <Description("Oprava")> Oprava = 90
End Enum

''' <summary>
''' Nezadaný is 0 and the rest run 1 to 9 without gaps; 7 to 9 carry Browsable(False) but remain
''' ordinary values that compare and convert like the others.
''' </summary>
Public Enum enumZnakPoistenia
    Nezadaný = 0
    A = 1
    CS = 2
    MD = 3
    RD = 4
    VS = 5
    SZ = 6
    <System.ComponentModel.Browsable(False)> Nezamestnany = 7 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> DohodaOSprac = 8
    <System.ComponentModel.Browsable(False)> C = 9
End Enum


''' <summary>
''' Neurčený is -1, so an unset variable (0) reads as Dobrý_zdravotný_stav, not Neurčený.
''' Enum.GetValues orders by unsigned magnitude, which places -1 after every other value rather than
''' first. The value 9 is unused between 8 and 10.
''' </summary>
Public Enum enumZdravotnyStav
    <Description("Neurčený")> Neurčený = -1
    <Description("Dobrý zdravotný stav")> Dobrý_zdravotný_stav = 0
    <Description("Invalidný dôchodca 40 - 70 percent")> Invalidný_dôchodca_40_70_percent = 1
    <Description("Invalidný dôchodca nad 70 percent")> Invalidný_dôchodca_nad_70_percent = 2
    <Description("Starobný dôchodca")> Starobný_dôchodca = 3
    <Description("Predčasný starobný dôchodca")> Predčasný_starobný_dôchodca = 4
    <Description("Starobný dôchodca zo zachovanou invaliditou")> Starobný_dôchodca_zo_zachovanou_invaliditou = 5
    <Description("Invalidný dôchodca do 70 percent dovŕšil dôchodkový vek")> Invalidný_dôchodca_do_70_percent_dovŕšil_dôchodkový_vek = 6
    <Description("Poberateľ výsluhového dôchodku dovŕšil dôchodkový vek")> Poberateľ_výsluhového_dôchodku_dovŕšil_dôchodkový_vek = 7
    <Description("Poberateľ výsluhového dôchodku")> Poberateľ_výsluhového_dôchodku = 8
    <Description("ZPS Zdravotné - znížený odvod")> ZPS_Zdravotné_znížený_odvod = 10
    ' Health states the payroll calculation names (VypocetMzdy.9, VypocetMzdy_DANE, tPamMzdyVypocet.19,
    ' VypocetOznameniaZP2): the normal state and the states with the reduced (...Znizeny) rates.
    Bežný_stav = Dobrý_zdravotný_stav
    ''' <summary>
    ''' Sociálne_poistený, like Bežný_stav above and DobrýZdravotnýStav further down, is another
    ''' name for 0, so all four compare equal and a Select Case on the value cannot tell them apart.
    ''' </summary>
    Sociálne_poistený = Dobrý_zdravotný_stav
    <Description("Invalidný dôchodca")> Invalidný_dôchodca = 11
    <Description("Poberám invalidný dôchodok")> Poberam_invalidný_dôchodok = 12
    <Description("ZPS - z vlastného rozhodnutia")> ZPS_Z_vlastne_rozhodnutie = 13
    <Description("ZPS - invalida ZdP III")> ZPS_Invalida_ZdP_III = 14
    <Description("ZPS - bez zdravotného poistenia")> ZPS_Bez_zdravotného_poistenia = 15
    <Description("ZPS - bez zdravotného poistenia, študent")> ZPS_Bez_zdravotného_poistenia_študent = 16
    <Description("ZPS - poberateľ dôchodku")> ZPS_Poberatel_dôchodku = 17
    <Description("ZPS - opatrovanie z 3.2")> ZPS_Opatrovanie_z_3_2 = 18
    <Description("ZS Zdravotné - znížený odvod")> ZS_Zdravotné_znížený_odvod = 19
    <Description("ID Zdravotné - znížený odvod")> ID_Zdravotné_znížený_odvod = 20
    <Description("RD Zdravotné - znížený odvod")> RD_Zdravotné_znížený_odvod = 21
    <Description("CID Zdravotné - znížený odvod")> CID_Zdravotné_znížený_odvod = 22
    ''' <summary>
    ''' The members marked Browsable(False) take 100 to 137, leaving 23 to 99 unused; a few further
    ''' hidden names reuse the values of visible members instead of taking numbers of their own.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> InvalidaI = 100 ' 003 ImportOsobnyDotaznik: another version's state (read from a questionnaire code) whose retirement-age date it takes
    <System.ComponentModel.Browsable(False)> Cerpanie_ochranneho_rezimu = 101 ' 003 EditKmen2/EditPracovnyPomer2: another version's states (levy degrees, protective regime, pensioner kinds) the windows test; none stored here
    <System.ComponentModel.Browsable(False)> Odvod_1_stupen = 102
    <System.ComponentModel.Browsable(False)> Odvod_2_stupen = 103
    <System.ComponentModel.Browsable(False)> Odvod_3_stupen = 104
    <System.ComponentModel.Browsable(False)> RodicovskyDochodca1 = 105
    <System.ComponentModel.Browsable(False)> CiastocnyInvaliditaTZP = 106
    <System.ComponentModel.Browsable(False)> TelesneZdrHendikepovanaOsoba = 107
    <System.ComponentModel.Browsable(False)> StarobnyInvalidnyDochodca = 108
    <System.ComponentModel.Browsable(False)> Zamestnanec = 109 ' 003 TlacakVyberZS: another version's states its list of employees filters on (employee, maternity, OCR/PN, PN, maternity with social hours, suspended agreement); none stored here
    <System.ComponentModel.Browsable(False)> MaterskaDovolenka = 110
    <System.ComponentModel.Browsable(False)> OcrPnb = 111
    <System.ComponentModel.Browsable(False)> Pn = 112
    <System.ComponentModel.Browsable(False)> MaterskaSocHod = 113
    <System.ComponentModel.Browsable(False)> Preruseny_Pomer_Dohoda = 114
    <System.ComponentModel.Browsable(False)> UbezpecenecDovrsil2OrokPredNavrhovanouVP = 115 ' 003 TlacakELDP: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> nezaradené = 116
    <System.ComponentModel.Browsable(False)> PracujuciDoPracZmluvy = 117
    <System.ComponentModel.Browsable(False)> PracujuciNieJePoistencom = 118
    <System.ComponentModel.Browsable(False)> Student = 119
    <System.ComponentModel.Browsable(False)> UPFond = 120
    <System.ComponentModel.Browsable(False)> Duchovny = 121
    <System.ComponentModel.Browsable(False)> Invalidny_tretieho_stupna_status = 122
    <System.ComponentModel.Browsable(False)> Invalidny_prveho_alebo_druheho_stupna_status = 123
    <System.ComponentModel.Browsable(False)> z1_vyplaca_invalidka_bez_III = 124 ' 003 ExportToFDFPam: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> z2_vyplaca_invalidku_3 = 125
    <System.ComponentModel.Browsable(False)> z3_nevyplaca_invalidku_1 = 126
    <System.ComponentModel.Browsable(False)> z4_nevyplaca_invalidku_2 = 127
    <System.ComponentModel.Browsable(False)> z5_nevyplaca_invalidku_3 = 128
    <System.ComponentModel.Browsable(False)> z7_ina_osobitna_situacia = 129
    <System.ComponentModel.Browsable(False)> RocneSocPoist = 130
    <System.ComponentModel.Browsable(False)> DobrýZdravotnýStav = Dobrý_zdravotný_stav
    <System.ComponentModel.Browsable(False)> InvalidnýDôchodcaOd40Do70Percent = 131
    <System.ComponentModel.Browsable(False)> InvalidnýDôchodcaNadNov70 = 132
    ''' <summary>
    ''' StarobnýDôchodca, PredčasnýStarobnýDôchodca and StarobnýDôchodcazozachovanouínvaliditou
    ''' reuse 3, 4 and 5, so converting those numbers to text may yield either the visible name or
    ''' the hidden one.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> StarobnýDôchodca = Starobný_dôchodca
    <System.ComponentModel.Browsable(False)> PredčasnýStarobnýDôchodca = Predčasný_starobný_dôchodca
    <System.ComponentModel.Browsable(False)> StarobnýDôchodcazozachovanouínvaliditou = Starobný_dôchodca_zo_zachovanou_invaliditou
    <System.ComponentModel.Browsable(False)> InvalidnyDoc70dovrsilDochVek = 133
    <System.ComponentModel.Browsable(False)> Dôchodca = 134
    <System.ComponentModel.Browsable(False)> PoberatelVysluhovejDochodok = 135
    <System.ComponentModel.Browsable(False)> ZdrZnizenyOdvod = 136
    <System.ComponentModel.Browsable(False)> dif = 137
End Enum

''' <summary>
''' The numbering runs opposite to the names: verzia3 is 0 and verzia1 is 2, so an unset value is
''' verzia3, and sorting by value puts verzia3 first.
''' </summary>
Public Enum enumTypVzhladuVTZ

    <Description("Verzia 3")>
    <DescriptionEN("Version 3")> verzia3 = 0

    <Description("Verzia 2")>
    <DescriptionEN("Version 2")> verzia2 = 1

    <Description("Verzia 1")>
    <DescriptionEN("Version 1")> verzia1 = 2

End Enum

''' <summary>
''' No member is 0, so an unset variable matches no name and Enum.IsDefined returns False for it.
''' The hidden aliases map many names onto 1 to 5: Prijate and eZamestnanieNove both equal Prihláška
''' (1), and Odoslane and eOdhlasenie both equal Odhláška (4). PrerusovieKetr to Hromadna take 6 to
''' 9, and Zasielane takes 10.
''' </summary>
Public Enum enumTypRLFO
    <Description("Prihláška")> Prihláška = 1
    <Description("Prerušenie")> Prerušenie = 2
    <Description("Zmena")> Zmena = 3
    <Description("Odhláška")> Odhláška = 4
    <Description("Zrušenie prihlásenia")> Zrušenie_prihlásenia = 5
    <System.ComponentModel.Browsable(False)> PrerusovieKetr = 6 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Samostatný = 7
    <System.ComponentModel.Browsable(False)> Vyslaný = 8
    <System.ComponentModel.Browsable(False)> Hromadna = 9
    <System.ComponentModel.Browsable(False)> Prihlaska = Prihláška
    <System.ComponentModel.Browsable(False)> Prerusenie = Prerušenie
    <System.ComponentModel.Browsable(False)> Odhlaska = Odhláška
    <System.ComponentModel.Browsable(False)> ZruseniePrihlasenia = Zrušenie_prihlásenia
    <System.ComponentModel.Browsable(False)> ZrusenePrihlasky = Zrušenie_prihlásenia
    <System.ComponentModel.Browsable(False)> Prijate = Prihláška
    <System.ComponentModel.Browsable(False)> Odoslane = Odhláška
    <System.ComponentModel.Browsable(False)> Pouzite = Prerušenie
    <System.ComponentModel.Browsable(False)> Zmene = Zmena
    <System.ComponentModel.Browsable(False)> Zasielane = 10
    <System.ComponentModel.Browsable(False)> eZamestnanieNove = Prihláška
    <System.ComponentModel.Browsable(False)> eZmena = Zmena
    <System.ComponentModel.Browsable(False)> ePrerusenie = Prerušenie
    <System.ComponentModel.Browsable(False)> eOdhlasenie = Odhláška
    <System.ComponentModel.Browsable(False)> eZrusenie = Zrušenie_prihlásenia
End Enum

''' <summary>
''' Typ analýzy
''' </summary>
Public Enum enumTypAnalyzy
    ''' <summary>
    ''' Values 1 to 3 with no 0, so an unset analysis type is none of the three named kinds.
    ''' </summary>
    <Description("Rozdiely v odmeňovaní")> Rozdiely_odmenovania = 1
    <Description("Kvartilové pásmo odmeny")> Kvartilove_pasmo = 2
    <Description("Medián úrovne odmeny")> Median_urovne = 3
End Enum

''' <summary>
''' Možnosti generovania odmeny
''' </summary>
Public Enum enumTypGenerovanejOdmeny

    ''' <summary>
    ''' Odmeny is 0 and so the value of an unset field; the hidden Odmena and OdmenaPercento are
    ''' aliases of 0 and 20, while 21 to 23 are hidden values of their own.
    ''' </summary>
    <Description("Odmeny - % z pracovného pomeru")> Odmeny = 0

    <Description("Štrnásty plat")> StrnastyPlat = 10

    <Description("Odmeny - % zo mzdy")> OdmenyPercento = 20
    <System.ComponentModel.Browsable(False)> UdajOpravy = 21 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Odmena = Odmeny
    <System.ComponentModel.Browsable(False)> SkalaDosahovanychVynosov = 22
    <System.ComponentModel.Browsable(False)> StrNastyPlatVianocny = 23
    <System.ComponentModel.Browsable(False)> OdmenaPercento = OdmenyPercento
End Enum

Public Enum enumZCeny

    ''' <summary>
    ''' BezDPH is 0, so an unset value means BezDPH; ZDPH is 1.
    ''' </summary>
    <Description("Bez DPH")> BezDPH = 0

    <Description("S DPH")> ZDPH = 1

End Enum

Public Enum enumTlacCudziJazyk
    ''' <summary>
    ''' Numbering starts at 1, so 0 is no language here.
    ''' </summary>
    <Description("Nemecký jazyk")> nemecky = 1
    <Description("Anglický jazyk")> anglicky = 2
End Enum

Public Enum enumTrhVyrobkov
    ''' <summary>
    ''' Only DescriptionEN is given, with no Slovak Description; values run 1 to 4, none of them 0.
    ''' </summary>
    <DescriptionEN("Regional")> Regionálny = 1
    <DescriptionEN("Nationwide")> Celoštátny = 2
    <DescriptionEN("EU")> EU = 3
    <DescriptionEN("Worldwide")> Svetový = 4
End Enum

Public Enum enumTypZrazky
    ''' <summary>
    ''' 0 and 1 are the visible kinds; the hidden Dohoda is 3, and 2 is unused.
    ''' </summary>
    <Description("Povinné zrážky")> Povinné_zrážky = 0
    <Description("Nepovinné zrážky")> Nepovinné_zrážky = 1
    <System.ComponentModel.Browsable(False)> Dohoda = 3 ' 003 ExportToFDFPam: another version's member, no counterpart here (s15 g003g)
End Enum

Public Enum enumViditelnostMzdovychPoloziek
    ''' <summary>
    ''' Values step by 10 from 0 to 40; Parametrizovany (40) has a Description but is also marked
    ''' Browsable(False).
    ''' </summary>
    <Description("Vždy")> Vždy = 0
    <Description("Vstupné kmeňové")> Vstupné_kmeňové = 10
    <Description("Iba odchýlky")> Iba_odchýlky = 20
    <Description("Vypočítané")> Vypočítané = 30
    <Description("Parametrizované"), Browsable(False)> Parametrizovany = 40 ' 003 EditPracovnaFunkcia: the premium deviation of a work function
End Enum

Public Enum enumTriedeniePriemery
    <Description("Čísla PP")> ČíslaPP = 0
    ''' <summary>
    ''' Values 0 to 3 are the visible orders; 4 is unused, and the hidden HSPriTitZam is 5.
    ''' </summary>
    <Description("Priezviska")> Priezviska = 1
    <Description("HS a Čísla PP")> HS_ČíslaPP = 2
    <Description("HS a Priezviska")> HS_Priezviska = 3


    <System.ComponentModel.Browsable(False)> HSPriTitZam = 5 ' 003 TlacakVyplatnePasky: another version's member, no counterpart here (s15 g003g)
End Enum

''' <summary>
''' Kritérium triedenia
''' </summary>
Public Enum enumTriedenieCisloZamestnanec
    ''' <summary>
    ''' The same wording gets different numbers than in enumTriedeniePriemery (Priezviska is 0 here
    ''' but 1 there; Čísla PP is 1 here but 0 there), so a value cast from one sort enum to the
    ''' other changes meaning.
    ''' </summary>
    <Description("Priezviska")> Priezviska = 0
    <Description("Čísla PP")> Čísla_PP = 1
End Enum

Public Enum enumTriedenieCisloZamestRC
    ''' <summary>
    ''' Priezviska 0 and Čísla_PP 1 match enumTriedenieCisloZamestnanec, with Rodného_čísla added at
    ''' 2; 3 is unused, and the hidden ObdobieCisloZamestnanca is 4.
    ''' </summary>
    <Description("Priezviska")> Priezviska = 0
    <Description("Čísla PP")> Čísla_PP = 1
    <Description("Rodného čísla")> Rodného_čísla = 2
    <System.ComponentModel.Browsable(False)> ObdobieCisloZamestnanca = 4 ' 003 TlacakVykazySP: another version's member, no counterpart here (s15 g003g)
End Enum

''' <summary>
''' Kritérium triedenia
''' </summary>
Public Enum enumTriedenieOSCZamestRC
    ''' <summary>
    ''' Shares 0 and 2 with enumTriedenieCisloZamestRC but puts OSČ at 1; the hidden members take 4
    ''' and 5, leaving 3 unused.
    ''' </summary>
    <Description("Priezviska")> Priezviska = 0
    <Description("OSČ")> OSČ = 1
    <Description("Rodného čísla")> Rodného_čísla = 2
    <System.ComponentModel.Browsable(False)> PodpisuBezTitulov = 4 ' 003 TlacakVykazyZP: another version's member, no counterpart here (s15 g003g)
    <System.ComponentModel.Browsable(False)> MenoZamestnanca = 5
End Enum

#Region "Mzdy"


Public Enum enumTypIdentifikator
    ''' <summary>
    ''' RC is 0, so an unset identifier type reads as RC; ICSZ is 10.
    ''' </summary>
    <Description("Rodné číslo")> RC = 0
    <Description("Ident. číslo soc. zabezpečenia")> ICSZ = 10
End Enum
#End Region

Public Enum enumTypPoruchy
    ''' <summary>
    ''' Same names and values as enumTypZavady (10, 20), plus Realizácia = 30, but a separate type:
    ''' converting between the two through the integer keeps the meaning only for 10 and 20.
    ''' </summary>
    Záručná = 10
    Pozáručná = 20
    Realizácia = 30
End Enum

Public Enum enumTypPisma
    ''' <summary>
    ''' Positional values run Normal 0 to Podčiarknuté 3 and are not bit flags: Tučné Or Kurzíva
    ''' gives 1 Or 2 = 3, which is Podčiarknuté, not a combination.
    ''' </summary>
    Normal
    Tučné
    Kurzíva
    Podčiarknuté
End Enum

Public Enum enumTypOsoby
    ''' <summary>
    ''' The hidden Dieta equals Dieťa (10), so both spellings are one value; 20 and 30 are the
    ''' visible kinds, and the hidden 31 and 32 have values of their own.
    ''' </summary>
    <Description("Dieťa")> Dieťa = 10
    ' 003 EditRodinnyPrislusnik's spelling (no diacritics).
    <Browsable(False)> Dieta = Dieťa
    <Description("Manžel/manželka")> Manžel_Manželka = 20
    <Description("Druh/družka")> Druh_Družka = 30
    <System.ComponentModel.Browsable(False)> ManzelONo = 31 ' 003 (s15 g003h): other-version names the Pam windows use; hidden, each the same-named member or a value of its own
    <System.ComponentModel.Browsable(False)> Druh = 32
End Enum

''' <summary>
''' Typ schvalovania
''' </summary>
''' <remarks></remarks>
Public Enum enumTypSchvalovania
    ''' <summary>
    ''' Only DescriptionEN texts are given; Nedefinované, at 0, is the unset value.
    ''' </summary>
    <DescriptionEN("Undefined")> Nedefinované = 0
    <DescriptionEN("Incoming invoices")> Fa_Došlé = 1
End Enum

Public Enum enumSubFaktor
    ''' <summary>
    ''' neuvedená is 0 and so the unset value; 1 to 14 follow, one per number, without gaps.
    ''' </summary>
    <Description("Neuvedená")> neuvedená = 0
    <Description("Vedomosti")> Vedomosti = 1
    <Description("Komunikačné a medziľudské zručnosti")> Komunikačné_zručnosti = 2
    <Description("Fyzické zručnosti")> Fyzické_zručnosti = 3
    <Description("Plánovacie a organizačné zručnosti")> Plánovacie_zručnosti = 4
    <Description("Fyzická namáhavosť")> Fyzická_namáhavosť = 5
    <Description("Mentálna namáhavosť")> Mentálna_namáhavosť = 6
    <Description("Emocionálna namáhavosť")> Emocionálna_namáhavosť = 7
    <Description("Zodpovednosť za ľudí a riadenie")> Zodpovednosť_ľudia_riadenie = 8
    <Description("Zodpovednosť za finančné prostriedky")> Zodpovednosť_finančne_prostriedky = 9
    <Description("Zodpovednosť za hmotné hodnoty")> Zodpovednosť_hmotné_hodnoty = 10
    <Description("Zodpovednosť za informácie a dokumentáciu")> Zodpovednosť_informácie_dokumentáciu = 11
    <Description("Fyzické prostredie")> Fyzické_prostredie = 12
    <Description("Organizačné podmienky")> Organizačné_podmienky = 13
    <Description("Psychosociálne riziká")> Psychosociálne_riziká = 14
End Enum

Namespace iscp2026

    ''' <summary>
    ''' These enums are written and read by XmlSerializer through their XmlEnum text, not their
    ''' integers. Here Item1 to Item4 are 0 to 3 and Item0 is 4, so an unset field (0) is written as
    ''' "1". Below, t_odb_zvaz's Item99 has the integer 50 yet is written as "99", and
    ''' t_respondentKol_zml has no member for the text "2". Reading text that matches no XmlEnum
    ''' value makes XmlSerializer throw. AnonymousType:=True maps the type to a schema type declared
    ''' inline, without a name of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
      [Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Enum t_respondentTrh_vyr

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1")>
        Item1

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("2")>
        Item2

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("3")>
        Item3

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("4")>
        Item4

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("0")>
        Item0

        ''' <remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("")>
        Item

        ''' <remarks/>
        <System.Xml.Serialization.XmlEnumAttribute(" ")>
        Item5
    End Enum

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
      [Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Enum t_respondentKol_zml

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1")>
        Item1

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("3")>
        Item3

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("4")>
        Item4

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("0")>
        Item0

        ''' <remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("")>
        Item

        ''' <remarks/>
        <System.Xml.Serialization.XmlEnumAttribute(" ")>
        Item2
    End Enum


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),
     System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Enum t_odb_zvaz

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("0")>
        Item0

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1")>
        Item1

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("2")>
        Item2

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("3")>
        Item3

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("4")>
        Item4

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("5")>
        Item5

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("6")>
        Item6

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("7")>
        Item7

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("8")>
        Item8

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("9")>
        Item9

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("10")>
        Item10

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("11")>
        Item11

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("12")>
        Item12

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("13")>
        Item13

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("14")>
        Item14

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("15")>
        Item15

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("16")>
        Item16

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("17")>
        Item17

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("18")>
        Item18

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("19")>
        Item19

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("20")>
        Item20

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("21")>
        Item21

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("22")>
        Item22

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("23")>
        Item23

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("24")>
        Item24

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("25")>
        Item25

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("26")>
        Item26

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("27")>
        Item27

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("28")>
        Item28

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("29")>
        Item29

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("30")>
        Item30

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("31")>
        Item31

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("32")>
        Item32

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("33")>
        Item33

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("34")>
        Item34

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("35")>
        Item35

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("36")>
        Item36

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("37")>
        Item37

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("38")>
        Item38

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("39")>
        Item39

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("40")>
        Item40

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("41")>
        Item41

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("42")>
        Item42

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("43")>
        Item43

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("44")>
        Item44

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("45")>
        Item45

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("46")>
        Item46

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("47")>
        Item47

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("48")>
        Item48

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("49")>
        Item49

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("99")>
        Item99

        ''' <remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("")>
        Item

        ''' <remarks/>
        <System.Xml.Serialization.XmlEnumAttribute(" ")>
        Item50
    End Enum


End Namespace

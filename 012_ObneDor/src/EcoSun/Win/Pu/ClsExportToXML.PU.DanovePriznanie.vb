' Copies the values of a prepared tax return held in lDP into the XML document held in lXml, saves
' that document and works out the file path for it. DanovePriznanie2Xml2020 first checks
' ChybaPriTvorbeXML. It then writes the hlavicka header and the telo body element by element with
' SetElementValueByParentPath, passing a parent path, an element name, an index, zero, a child
' name and a text value. The year of lDP.DatumPriznaniaOd decides which blocks are written and
' under which element names, so one method covers several form years. After lXml.SaveXML the
' method leaves the target file name in VyslednaCielovaCesta.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
    Partial Public Class ExportToXmlDanovePriznanie
        Inherits ExportToXML

#Region "Danove Priznanie Pu 2020"
    ''' <summary>
    ''' Runs the whole export in one pass and returns nothing. Its results are the saved lXml
    ''' document and the string left in VyslednaCielovaCesta. Every value is read from lDP as it
    ''' stands, so lDP must be filled before the call; the method computes no tax figures and only
    ''' formats and places them. The order inside is header, body, SaveXML, then path, and only the
    ''' early exit below interrupts it. Each block is gated on the year of DatumPriznaniaOd, so a
    ''' period starting in 2024 and one starting in 2021 produce different sets of elements from the
    ''' same lDP fields.
    ''' </summary>
    Friend Sub DanovePriznanie2Xml2020(lAke As Integer)

        '**  Nasledujuca veta vyhodnoti, ci prebehlo v poriadku naplnanie tabuliek DIM aj FACT, teda ci je v poriadku
        'obsah udajov, ktore chcem exportovat
        If ChybaPriTvorbeXML < 0 Then Exit Sub

        '** Globalne nastavenia
        Dim gn As AplikaciaDataEcosun = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun)
        Dim [global] As NastaveniaEcoSun = gn.Nastavenia
        ' du is read again only at the very end, as the fallback folder when lDP carries no output
        ' path. du itself may be Nothing, and that is checked there. The chain through
        ' [global].Global.VlastnaOrganizacia, however, must not be Nothing for this line to
        ' succeed.
        Dim du As tDanovyUrad = [global].Global.VlastnaOrganizacia.DanovyUrad
        Dim governance As tOrganizacia = [global].Global.VlastnaOrganizacia

        Dim cislopatentu As String = governance.ICDPH
        Dim retazec As String = String.Empty

#Region "Hlavicka"
        ' Header identifiers are written exactly as they stand on lDP, with no formatting. The
        ' third argument is 0 here, as on nearly every call in the method. It rises above 0 only
        ' where the form repeats a node, as for splatka and priloha/prijimatel further down.
        lXml.SetElementValueByParentPath("//hlavicka", "dic", 0, 0, "dic", lDP.S01r01DIC)
        lXml.SetElementValueByParentPath("//hlavicka", "ico", 0, 0, "ico", lDP.S01r02ICO)
        lXml.SetElementValueByParentPath("//hlavicka", "pravnaForma", 0, 0, "pravnaForma", lDP.S01r03PravnaForma1)

        ' Each of the three typDP flags is compared with one enum value on its own. When
        ' DruhDanovehoPriznania is Opravné_daňové_priznanie, the output is rdp 0, odp 1, ddp 0. At
        ' most one flag can be 1, and a kind outside the three leaves all of them at 0.
        lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "rdp", If(lDP.DruhDanovehoPriznania <> eDppoDruhPriznania.Daňové_priznanie, "0", "1"))
        lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "odp", If(lDP.DruhDanovehoPriznania <> eDppoDruhPriznania.Opravné_daňové_priznanie, "0", "1"))
        lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "ddp", If(lDP.DruhDanovehoPriznania <> eDppoDruhPriznania.Dodatočné_daňové_priznanie, "0", "1"))

        ' Both ends of the period use the custom pattern dd.MM.yyyy, in which the dots are literal
        ' characters. A period start of 1 January 2024 therefore becomes 01.01.2024, whatever date
        ' separator the current culture uses.
        lXml.SetElementValueByParentPath("//hlavicka/zdanovacieObdobie", "zdanovacieObdobie", 0, 0, "od", lDP.DatumPriznaniaOd.ToString("dd.MM.yyyy"))
        lXml.SetElementValueByParentPath("//hlavicka/zdanovacieObdobie", "zdanovacieObdobie", 0, 0, "do", lDP.DatumPriznaniaDo.ToString("dd.MM.yyyy"))

        ' The SK NACE string is split by position into three parts, which assumes separators at
        ' indices 2 and 5. For 12.34.5 (length 7), k1 gets 12, k2 gets 34 from index 3, and k3
        ' gets 5 from index 6. Each length guard is at least as strict as its Substring needs, so
        ' a shorter string just drops the later parts: 12.3 gives only k1. For Nothing, ?.Length
        ' yields Nothing, the comparison yields Nothing, and If treats that as False, so no part
        ' is written.
        If lDP.S01r04SkNaceStr?.Length > 2 Then lXml.SetElementValueByParentPath("//hlavicka/skNace", "skNace", 0, 0, "k1", lDP.S01r04SkNaceStr.Substring(0, 2))
        If lDP.S01r04SkNaceStr?.Length > 4 Then lXml.SetElementValueByParentPath("//hlavicka/skNace", "skNace", 0, 0, "k2", lDP.S01r04SkNaceStr.Substring(3, 2))
        If lDP.S01r04SkNaceStr?.Length > 6 Then lXml.SetElementValueByParentPath("//hlavicka/skNace", "skNace", 0, 0, "k3", lDP.S01r04SkNaceStr.Substring(6, 1))

        ' cinnost is written whether or not the SK NACE parts above were, so the activity text
        ' does not depend on the length of the code string.
        lXml.SetElementValueByParentPath("//hlavicka/skNace", "skNace", 0, 0, "cinnost", lDP.S01r04HlavnaCinnost)

        ' The business name goes into the riadok child of obchodneMeno rather than into
        ' obchodneMeno itself. The same nesting is used later for recipient names.
        lXml.SetElementValueByParentPath("//hlavicka/obchodneMeno", "obchodneMeno", 0, 0, "riadok", lDP.S01r05ObchodneMeno)

        ' The sidlo block takes S01r06 to S01r12 in order and maps them onto ulica, cislo, psc,
        ' obec, stat, tel and emailFax. Only psc gets any processing.
        lXml.SetElementValueByParentPath("//hlavicka/sidlo", "sidlo", 0, 0, "ulica", lDP.S01r06UlicaDanovnika)
        lXml.SetElementValueByParentPath("//hlavicka/sidlo", "sidlo", 0, 0, "cislo", lDP.S01r07SupisneCislo)
        ' An empty postal code is written as an empty string, without Trim or ChrTran being called
        ' on it. Otherwise the trimmed code is passed to ChrTran with a single space as the
        ' character to replace and an empty string as the replacement. The same pattern is
        ' repeated for every psc element in the method.
        lXml.SetElementValueByParentPath("//hlavicka/sidlo", "sidlo", 0, 0, "psc", If(Not lDP.S01r08psc.IsEmpty(), ChrTran(lDP.S01r08psc.Trim, " ", ""), ""))
        lXml.SetElementValueByParentPath("//hlavicka/sidlo", "sidlo", 0, 0, "obec", lDP.S01r09obecDanovnika)
        lXml.SetElementValueByParentPath("//hlavicka/sidlo", "sidlo", 0, 0, "stat", lDP.S01r10stat)
        lXml.SetElementValueByParentPath("//hlavicka/sidlo", "sidlo", 0, 0, "tel", lDP.S01r11telefon)
        lXml.SetElementValueByParentPath("//hlavicka/sidlo", "sidlo", 0, 0, "emailFax", lDP.S01r12email)

        ' Boolean options on lDP are written as the strings 1 and 0. This is the encoding used for
        ' all flags in this method.
        lXml.SetElementValueByParentPath("//hlavicka", "uplatnujemPar17", 0, 0, "uplatnujemPar17", If(lDP.S01_uplatnujemPar17, "1", "0"))
        lXml.SetElementValueByParentPath("//hlavicka", "ukoncujemUplatnovaniePar17", 0, 0, "ukoncujemUplatnovaniePar17", If(lDP.S01_ukoncujemUplatPar17, "1", "0"))
        ' This flag is written only when the period starts in 2021; for any other year the method
        ' sets nothing for it. The test is equality, not a lower bound, so 2022 and later periods
        ' skip it.
        If lDP.DatumPriznaniaOd.Year = 2021 Then
            lXml.SetElementValueByParentPath("//hlavicka", "zapocitaniePar46bAPar52zk", 0, 0, "zapocitaniePar46bAPar52zk", If(lDP.S01_zapocitaniePar46, "1", "0"))
        End If
        ' obmedzenie and prepojenie are written for every year, even though they sit between two
        ' blocks that apply to 2021 only.
        lXml.SetElementValueByParentPath("//hlavicka", "obmedzenie", 0, 0, "obmedzenie", If(lDP.S01_obmedzenie, "1", "0"))
        lXml.SetElementValueByParentPath("//hlavicka", "prepojenie", 0, 0, "prepojenie", If(lDP.S01_prepojenie, "1", "0"))
        ' These three flags belong to the same 2021-only group as zapocitaniePar46bAPar52zk above.
        ' A 2024 or 2025 period therefore gets none of them.
        If lDP.DatumPriznaniaOd.Year = 2021 Then
            lXml.SetElementValueByParentPath("//hlavicka", "somPlatitel", 0, 0, "somPlatitel", If(lDP.S01_somPlatitel, "1", "0"))
            lXml.SetElementValueByParentPath("//hlavicka", "rocnyObratPresiahol500tis", 0, 0, "rocnyObratPresiahol500tis", If(lDP.S01_rocnyObrat, "1", "0"))
            lXml.SetElementValueByParentPath("//hlavicka", "polVyskaDanovejLicPar46bods3", 0, 0, "polVyskaDanovejLicPar46bods3", If(lDP.S01_polLicencie, "1", "0"))
        End If
        ' uplatnenieOslobodeniaPar13ab is written for every year from its lDP flag.
        lXml.SetElementValueByParentPath("//hlavicka", "uplatnenieOslobodeniaPar13ab", 0, 0, "uplatnenieOslobodeniaPar13ab", If(lDP.S01_uplatOslobodenie, "1", "0"))
        ' mikrodanovnikPar2w is fixed at 0 whatever lDP contains; no lDP field feeds it.
        lXml.SetElementValueByParentPath("//hlavicka", "mikrodanovnikPar2w", 0, 0, "mikrodanovnikPar2w", "0")
        ' From 2024 on, three more flags are written from lDP. Before 2024 this method sets none
        ' of them. This test uses >=, while the 2021 blocks above use =, so a 2025 period gets
        ' these three flags but not the 2021 ones.
        If lDP.DatumPriznaniaOd.Year >= 2024 Then
            lXml.SetElementValueByParentPath("//hlavicka", "polovicnaVyskaDanePar46b3", 0, 0, "polovicnaVyskaDanePar46b3", If(lDP.S01_polMinDan, "1", "0"))
            lXml.SetElementValueByParentPath("//hlavicka", "neplatenieMinDanePar46b7", 0, 0, "neplatenieMinDanePar46b7", If(lDP.S01_neplatenieMinDan, "1", "0"))
            lXml.SetElementValueByParentPath("//hlavicka", "zapocitanieMinDanePar46b5", 0, 0, "zapocitanieMinDanePar46b5", If(lDP.S01_zapocitanieMinDan, "1", "0"))
        End If
        ' stalaPrevadzkaren mirrors the sidlo address above, with the same postal code handling.
        ' It adds pocetSp, written as given by lDP.
        lXml.SetElementValueByParentPath("//hlavicka/stalaPrevadzkaren", "stalaPrevadzkaren", 0, 0, "ulica", lDP.S01r13UlicaPrevadzky)
        lXml.SetElementValueByParentPath("//hlavicka/stalaPrevadzkaren", "stalaPrevadzkaren", 0, 0, "cislo", lDP.S01r14supisneCislo)
        lXml.SetElementValueByParentPath("//hlavicka/stalaPrevadzkaren", "stalaPrevadzkaren", 0, 0, "psc", If(Not lDP.S01r15psc.IsEmpty(), ChrTran(lDP.S01r15psc.Trim, " ", ""), ""))
        lXml.SetElementValueByParentPath("//hlavicka/stalaPrevadzkaren", "stalaPrevadzkaren", 0, 0, "obec", lDP.S01r16obec)
        lXml.SetElementValueByParentPath("//hlavicka/stalaPrevadzkaren", "stalaPrevadzkaren", 0, 0, "pocetSp", lDP.S01r17pocetPrevadzkarni)
#End Region

#Region "DanovaPriznanie"
        ' The telo body starts here. Nearly every amount passes through ZaokruhliNuly with 2 as
        ' the second argument. The exceptions use Zaokruhli, a fixed-width ToString pattern or
        ' another precision, and each is noted where it occurs. Element names follow the form row
        ' numbers rather than the lDP section prefixes: r100 to r304 come from S02 fields, r305 to
        ' r800 from S03 fields, and r810 onward mostly from S04 fields.
        lXml.SetElementValueByParentPath("//telo", "r100", 0, 0, "r100", ZaokruhliNuly(lDP.S02r100, 2))
        lXml.SetElementValueByParentPath("//telo", "r110", 0, 0, "r110", ZaokruhliNuly(lDP.S02r110, 2))

        lXml.SetElementValueByParentPath("//telo", "r130", 0, 0, "r130", ZaokruhliNuly(lDP.S02r130, 2))
        lXml.SetElementValueByParentPath("//telo", "r140", 0, 0, "r140", ZaokruhliNuly(lDP.S02r140, 2))
        lXml.SetElementValueByParentPath("//telo", "r150", 0, 0, "r150", ZaokruhliNuly(lDP.S02r150, 2))
        lXml.SetElementValueByParentPath("//telo", "r170", 0, 0, "r170", ZaokruhliNuly(lDP.S02r170, 2))

        lXml.SetElementValueByParentPath("//telo", "r180", 0, 0, "r180", ZaokruhliNuly((lDP.S02r180), 2))

        lXml.SetElementValueByParentPath("//telo", "r200", 0, 0, "r200", ZaokruhliNuly(lDP.S02r200, 2))
        lXml.SetElementValueByParentPath("//telo", "r210", 0, 0, "r210", ZaokruhliNuly(lDP.S02r210, 2))
        lXml.SetElementValueByParentPath("//telo", "r220", 0, 0, "r220", ZaokruhliNuly(lDP.S02r220, 2))

        lXml.SetElementValueByParentPath("//telo", "r230", 0, 0, "r230", ZaokruhliNuly(lDP.S02r230, 2))
        lXml.SetElementValueByParentPath("//telo", "r240", 0, 0, "r240", ZaokruhliNuly(lDP.S02r240, 2))
        lXml.SetElementValueByParentPath("//telo", "r250", 0, 0, "r250", ZaokruhliNuly(lDP.S02r250, 2))
        lXml.SetElementValueByParentPath("//telo", "r260", 0, 0, "r260", ZaokruhliNuly(lDP.S02r260, 2))
        lXml.SetElementValueByParentPath("//telo", "r270", 0, 0, "r270", ZaokruhliNuly((lDP.S02r270), 2))

        lXml.SetElementValueByParentPath("//telo", "r280", 0, 0, "r280", ZaokruhliNuly((lDP.S02r280), 2))
        lXml.SetElementValueByParentPath("//telo", "r290", 0, 0, "r290", ZaokruhliNuly((lDP.S02r290), 2))
        lXml.SetElementValueByParentPath("//telo", "r300", 0, 0, "r300", ZaokruhliNuly(lDP.S02r300, 2))
        lXml.SetElementValueByParentPath("//telo", "r301", 0, 0, "r301", ZaokruhliNuly(lDP.S02r301, 2))
        lXml.SetElementValueByParentPath("//telo", "r302", 0, 0, "r302", ZaokruhliNuly(lDP.S02r302, 2))
        lXml.SetElementValueByParentPath("//telo", "r303", 0, 0, "r303", ZaokruhliNuly(lDP.S02r303, 2))
        lXml.SetElementValueByParentPath("//telo", "r304", 0, 0, "r304", ZaokruhliNuly(lDP.S02r304, 2))

        ' The source switches to S03 fields here while the element numbering carries on. r305
        ' therefore reads S03r305, and no S02 property feeds any row from here on.
        lXml.SetElementValueByParentPath("//telo", "r305", 0, 0, "r305", ZaokruhliNuly(lDP.S03r305, 2))
        lXml.SetElementValueByParentPath("//telo", "r306", 0, 0, "r306", ZaokruhliNuly(lDP.S03r306, 2))
        lXml.SetElementValueByParentPath("//telo", "r307", 0, 0, "r307", ZaokruhliNuly(lDP.S03r307, 2))
        lXml.SetElementValueByParentPath("//telo", "r308", 0, 0, "r308", ZaokruhliNuly(lDP.S03r308, 2))
        lXml.SetElementValueByParentPath("//telo", "r310", 0, 0, "r310", ZaokruhliNuly(lDP.S03r310, 2))
        lXml.SetElementValueByParentPath("//telo", "r320", 0, 0, "r320", ZaokruhliNuly(lDP.S03r320, 2))
        lXml.SetElementValueByParentPath("//telo", "r330", 0, 0, "r330", ZaokruhliNuly(lDP.S03r330, 2))

        lXml.SetElementValueByParentPath("//telo", "r400", 0, 0, "r400", ZaokruhliNuly(lDP.S03r400, 2))
        lXml.SetElementValueByParentPath("//telo", "r410", 0, 0, "r410", ZaokruhliNuly(lDP.S03r410, 2))

        lXml.SetElementValueByParentPath("//telo", "r500", 0, 0, "r500", ZaokruhliNuly(lDP.S03r500, 2))

        lXml.SetElementValueByParentPath("//telo", "r501", 0, 0, "r501", ZaokruhliNuly(lDP.S03r501, 2))
        ' r502 is written only for periods starting in 2022 or later, and r503 only from 2025.
        ' Earlier periods get neither from this method, while r501 above is written every year.
        If lDP.DatumPriznaniaOd.Year >= 2022 Then
            lXml.SetElementValueByParentPath("//telo", "r502", 0, 0, "r502", ZaokruhliNuly(lDP.S03r502, 2))
        End If
        If lDP.DatumPriznaniaOd.Year >= 2025 Then
            lXml.SetElementValueByParentPath("//telo", "r503", 0, 0, "r503", ZaokruhliNuly(lDP.S03r503, 2))
        End If

        lXml.SetElementValueByParentPath("//telo", "r510", 0, 0, "r510", ZaokruhliNuly(lDP.S03r510, 2))
        ' r550 is formatted with the custom pattern 00 instead of being rounded. A value of 7
        ' becomes 07 and 15 stays 15; a value with three or more digits keeps all of them.
        lXml.SetElementValueByParentPath("//telo", "r550", 0, 0, "r550", lDP.S03r550.ToString("00"))
        ' r560 is the first amount in the body to use Zaokruhli instead of ZaokruhliNuly, still
        ' with 2 as the precision argument.
        lXml.SetElementValueByParentPath("//telo", "r560", 0, 0, "r560", Zaokruhli(lDP.S03r560, 2))
        lXml.SetElementValueByParentPath("//telo", "r600", 0, 0, "r600", ZaokruhliNuly(lDP.S03r600, 2))

        ' r610 is a composite element: its text child carries the relief description and its suma
        ' child the amount, both under //telo/r610.
        lXml.SetElementValueByParentPath("//telo/r610", "r610", 0, 0, "text", lDP.S03r610ulavaNaDani)
        lXml.SetElementValueByParentPath("//telo/r610", "r610", 0, 0, "suma", ZaokruhliNuly(lDP.S03r610, 2))

        lXml.SetElementValueByParentPath("//telo", "r700", 0, 0, "r700", ZaokruhliNuly(lDP.S03r700, 2))
        lXml.SetElementValueByParentPath("//telo", "r710", 0, 0, "r710", ZaokruhliNuly(lDP.S03r710, 2))
        lXml.SetElementValueByParentPath("//telo", "r800", 0, 0, "r800", ZaokruhliNuly(lDP.S03r800, 2))
        ' The 2022 branch is empty, so a 2022 period writes none of r810 to r1000. From 2024 all
        ' eight rows r810 to r1000 come from S04 fields. For any earlier year other than 2022,
        ' only r900 to r1000 are written, and they come from S03 fields.
        If lDP.DatumPriznaniaOd.Year = 2022 Then
        Else
            If lDP.DatumPriznaniaOd.Year >= 2024 Then
                lXml.SetElementValueByParentPath("//telo", "r810", 0, 0, "r810", ZaokruhliNuly(lDP.S04r810, 2))
                lXml.SetElementValueByParentPath("//telo", "r820", 0, 0, "r820", ZaokruhliNuly(lDP.S04r820, 2))
                lXml.SetElementValueByParentPath("//telo", "r830", 0, 0, "r830", ZaokruhliNuly(lDP.S04r830, 2))
                lXml.SetElementValueByParentPath("//telo", "r840", 0, 0, "r840", ZaokruhliNuly(lDP.S04r840, 2))

                lXml.SetElementValueByParentPath("//telo", "r900", 0, 0, "r900", ZaokruhliNuly(lDP.S04r900, 2))
                lXml.SetElementValueByParentPath("//telo", "r910", 0, 0, "r910", ZaokruhliNuly(lDP.S04r910, 2))
                lXml.SetElementValueByParentPath("//telo", "r920", 0, 0, "r920", ZaokruhliNuly(lDP.S04r920, 2))
                lXml.SetElementValueByParentPath("//telo", "r1000", 0, 0, "r1000", ZaokruhliNuly(lDP.S04r1000, 2))
            Else
                ' Before 2024, r900 is treated as a count rather than an amount and padded to four
                ' digits with the pattern 0000, so 12 becomes 0012. From 2024 the same element
                ' carries an S04 amount through ZaokruhliNuly.
                lXml.SetElementValueByParentPath("//telo", "r900", 0, 0, "r900", lDP.S03r900.ToString("0000"))
                lXml.SetElementValueByParentPath("//telo", "r910", 0, 0, "r910", ZaokruhliNuly(lDP.S03r910, 2))
                lXml.SetElementValueByParentPath("//telo", "r920", 0, 0, "r920", ZaokruhliNuly(lDP.S03r920, 2))
                lXml.SetElementValueByParentPath("//telo", "r1000", 0, 0, "r1000", ZaokruhliNuly(lDP.S03r1000, 2))
            End If
        End If
        ' Rows r1010 to r1070 sit outside every year gate and are written for all periods.
        lXml.SetElementValueByParentPath("//telo", "r1010", 0, 0, "r1010", ZaokruhliNuly(lDP.S04r1010, 2))
        lXml.SetElementValueByParentPath("//telo", "r1020", 0, 0, "r1020", ZaokruhliNuly(lDP.S04r1020, 2))
        lXml.SetElementValueByParentPath("//telo", "r1030", 0, 0, "r1030", ZaokruhliNuly(lDP.S04r1030, 2))
        lXml.SetElementValueByParentPath("//telo", "r1040", 0, 0, "r1040", ZaokruhliNuly(lDP.S04r1040, 2))
        lXml.SetElementValueByParentPath("//telo", "r1050", 0, 0, "r1050", ZaokruhliNuly(lDP.S04r1050, 2))
        lXml.SetElementValueByParentPath("//telo", "r1060", 0, 0, "r1060", ZaokruhliNuly(lDP.S04r1060, 2))
        lXml.SetElementValueByParentPath("//telo", "r1061", 0, 0, "r1061", ZaokruhliNuly(lDP.S04r1061, 2))
        lXml.SetElementValueByParentPath("//telo", "r1062", 0, 0, "r1062", ZaokruhliNuly(lDP.S04r1062, 2))
        lXml.SetElementValueByParentPath("//telo", "r1070", 0, 0, "r1070", ZaokruhliNuly(lDP.S04r1070, 2))

        ' r1071 is written only from 2025. The rows r1070 before it and r1080 after it are written
        ' every year.
        If lDP.DatumPriznaniaOd.Year >= 2025 Then
            lXml.SetElementValueByParentPath("//telo", "r1071", 0, 0, "r1071", ZaokruhliNuly(lDP.S04r1071, 2))

        End If
        lXml.SetElementValueByParentPath("//telo", "r1080", 0, 0, "r1080", ZaokruhliNuly(lDP.S04r1080, 2))
        lXml.SetElementValueByParentPath("//telo", "r1090", 0, 0, "r1090", ZaokruhliNuly(lDP.S04r1090, 2))
        lXml.SetElementValueByParentPath("//telo", "r1100", 0, 0, "r1100", ZaokruhliNuly(lDP.S04r1100, 2))
        ' r1101 is written as an absolute value, so a stored -250.40 becomes 250.40 before
        ' Zaokruhli applies precision 2. The sign does not reach the XML, so this element never
        ' carries a negative amount.
        lXml.SetElementValueByParentPath("//telo", "r1101", 0, 0, "r1101", Zaokruhli(Math.Abs(lDP.S04r1101), 2))
        lXml.SetElementValueByParentPath("//telo", "r1110", 0, 0, "r1110", ZaokruhliNuly(lDP.S04r1110, 2))
        ' Date.MinValue marks an unset date on lDP. Such a date is written as an empty string
        ' instead of 01.01.0001, and most dates further down use the same check.
        lXml.SetElementValueByParentPath("//telo", "ddpDatum", 0, 0, "ddpDatum", If(lDP.S04ddpDatum <> Date.MinValue, lDP.S04ddpDatum.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo", "r1120", 0, 0, "r1120", ZaokruhliNuly(lDP.S04r1120, 2))
        lXml.SetElementValueByParentPath("//telo", "r1130", 0, 0, "r1130", ZaokruhliNuly(lDP.S04r1130, 2))
        lXml.SetElementValueByParentPath("//telo", "r1140", 0, 0, "r1140", ZaokruhliNuly(lDP.S04r1140, 2))
        lXml.SetElementValueByParentPath("//telo", "r1150", 0, 0, "r1150", ZaokruhliNuly(lDP.S04r1150, 2))
        lXml.SetElementValueByParentPath("//telo", "r1160", 0, 0, "r1160", ZaokruhliNuly(lDP.S04r1160, 2))
        lXml.SetElementValueByParentPath("//telo", "r1170", 0, 0, "r1170", ZaokruhliNuly(lDP.S04r1170, 2))
        lXml.SetElementValueByParentPath("//telo", "r1180", 0, 0, "r1180", ZaokruhliNuly(lDP.S04r1180, 2))
        lXml.SetElementValueByParentPath("//telo", "r1190", 0, 0, "r1190", ZaokruhliNuly(lDP.S04r1190, 2))

        ' r1191 and r1192 are written only from 2025, after r1190, which is written every year.
        If lDP.DatumPriznaniaOd.Year >= 2025 Then
            lXml.SetElementValueByParentPath("//telo", "r1191", 0, 0, "r1191", ZaokruhliNuly(lDP.S04r1191, 2))
            lXml.SetElementValueByParentPath("//telo", "r1192", 0, 0, "r1192", ZaokruhliNuly(lDP.S04r1192, 2))

        End If

        ' tabA rows r01 to r17 map one to one onto S05tabAr01 to S05tabAr17. The lettered tables
        ' that follow use the same row-to-field pattern with their own prefixes.
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r01", ZaokruhliNuly(lDP.S05tabAr01, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r02", ZaokruhliNuly(lDP.S05tabAr02, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r03", ZaokruhliNuly(lDP.S05tabAr03, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r04", ZaokruhliNuly(lDP.S05tabAr04, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r05", ZaokruhliNuly(lDP.S05tabAr05, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r06", ZaokruhliNuly(lDP.S05tabAr06, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r07", ZaokruhliNuly(lDP.S05tabAr07, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r08", ZaokruhliNuly(lDP.S05tabAr08, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r09", ZaokruhliNuly(lDP.S05tabAr09, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r10", ZaokruhliNuly(lDP.S05tabAr10, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r11", ZaokruhliNuly(lDP.S05tabAr11, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r12", ZaokruhliNuly(lDP.S05tabAr12, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r13", ZaokruhliNuly(lDP.S05tabAr13, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r14", ZaokruhliNuly(lDP.S05tabAr14, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r15", ZaokruhliNuly(lDP.S05tabAr15, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r16", ZaokruhliNuly(lDP.S05tabAr16, 2))
        lXml.SetElementValueByParentPath("//telo/tabA", "tabA", 0, 0, "r17", ZaokruhliNuly(lDP.S05tabAr17, 2))

        ' tabB has six rows read from S05 fields, like tabA.
        lXml.SetElementValueByParentPath("//telo/tabB", "tabB", 0, 0, "r01", ZaokruhliNuly(lDP.S05tabBr01, 2))
        lXml.SetElementValueByParentPath("//telo/tabB", "tabB", 0, 0, "r02", ZaokruhliNuly(lDP.S05tabBr02, 2))
        lXml.SetElementValueByParentPath("//telo/tabB", "tabB", 0, 0, "r03", ZaokruhliNuly(lDP.S05tabBr03, 2))
        lXml.SetElementValueByParentPath("//telo/tabB", "tabB", 0, 0, "r04", ZaokruhliNuly(lDP.S05tabBr04, 2))
        lXml.SetElementValueByParentPath("//telo/tabB", "tabB", 0, 0, "r05", ZaokruhliNuly(lDP.S05tabBr05, 2))
        lXml.SetElementValueByParentPath("//telo/tabB", "tabB", 0, 0, "r06", ZaokruhliNuly(lDP.S05tabBr06, 2))

        ' tabC1 and tabC2 have six rows each, both read from S06 fields.
        lXml.SetElementValueByParentPath("//telo/tabC1", "tabC1", 0, 0, "r01", ZaokruhliNuly(lDP.S06tabC1r01, 2))
        lXml.SetElementValueByParentPath("//telo/tabC1", "tabC1", 0, 0, "r02", ZaokruhliNuly(lDP.S06tabC1r02, 2))
        lXml.SetElementValueByParentPath("//telo/tabC1", "tabC1", 0, 0, "r03", ZaokruhliNuly(lDP.S06tabC1r03, 2))
        lXml.SetElementValueByParentPath("//telo/tabC1", "tabC1", 0, 0, "r04", ZaokruhliNuly(lDP.S06tabC1r04, 2))
        lXml.SetElementValueByParentPath("//telo/tabC1", "tabC1", 0, 0, "r05", ZaokruhliNuly(lDP.S06tabC1r05, 2))
        lXml.SetElementValueByParentPath("//telo/tabC1", "tabC1", 0, 0, "r06", ZaokruhliNuly(lDP.S06tabC1r06, 2))

        lXml.SetElementValueByParentPath("//telo/tabC2", "tabC2", 0, 0, "r01", ZaokruhliNuly(lDP.S06tabC2r01, 2))
        lXml.SetElementValueByParentPath("//telo/tabC2", "tabC2", 0, 0, "r02", ZaokruhliNuly(lDP.S06tabC2r02, 2))
        lXml.SetElementValueByParentPath("//telo/tabC2", "tabC2", 0, 0, "r03", ZaokruhliNuly(lDP.S06tabC2r03, 2))
        lXml.SetElementValueByParentPath("//telo/tabC2", "tabC2", 0, 0, "r04", ZaokruhliNuly(lDP.S06tabC2r04, 2))
        lXml.SetElementValueByParentPath("//telo/tabC2", "tabC2", 0, 0, "r05", ZaokruhliNuly(lDP.S06tabC2r05, 2))
        lXml.SetElementValueByParentPath("//telo/tabC2", "tabC2", 0, 0, "r06", ZaokruhliNuly(lDP.S06tabC2r06, 2))

        ' tabD has nine sections, tabDs01 to tabDs09, each with three amounts r01 to r03. Sections
        ' 2 to 8 also carry a datumOd/datumDo pair with the Date.MinValue check, while sections 1
        ' and 9 have amounts only. Sections 1 to 6 read S06 fields and 7 to 9 read S07 fields; for
        ' example, tabDs05 r02 takes S06tabDr5s2.
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs01", "tabDs01", 0, 0, "r01", ZaokruhliNuly(lDP.S06tabDr1s1, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs01", "tabDs01", 0, 0, "r02", ZaokruhliNuly(lDP.S06tabDr1s2, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs01", "tabDs01", 0, 0, "r03", ZaokruhliNuly(lDP.S06tabDr1s3, 2))

        lXml.SetElementValueByParentPath("//telo/tabD/tabDs02", "tabDs02", 0, 0, "datumOd", If(lDP.S06tabDr2datumOd <> Date.MinValue, lDP.S06tabDr2datumOd.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs02", "tabDs02", 0, 0, "datumDo", If(lDP.S06tabDr2datumDo <> Date.MinValue, lDP.S06tabDr2datumDo.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs02", "tabDs02", 0, 0, "r01", ZaokruhliNuly(lDP.S06tabDr2s1, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs02", "tabDs02", 0, 0, "r02", ZaokruhliNuly(lDP.S06tabDr2s2, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs02", "tabDs02", 0, 0, "r03", ZaokruhliNuly(lDP.S06tabDr2s3, 2))

        lXml.SetElementValueByParentPath("//telo/tabD/tabDs03", "tabDs03", 0, 0, "datumOd", If(lDP.S06tabDr3datumOd <> Date.MinValue, lDP.S06tabDr3datumOd.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs03", "tabDs03", 0, 0, "datumDo", If(lDP.S06tabDr3datumDo <> Date.MinValue, lDP.S06tabDr3datumDo.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs03", "tabDs03", 0, 0, "r01", ZaokruhliNuly(lDP.S06tabDr3s1, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs03", "tabDs03", 0, 0, "r02", ZaokruhliNuly(lDP.S06tabDr3s2, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs03", "tabDs03", 0, 0, "r03", ZaokruhliNuly(lDP.S06tabDr3s3, 2))

        lXml.SetElementValueByParentPath("//telo/tabD/tabDs04", "tabDs04", 0, 0, "datumOd", If(lDP.S06tabDr4datumOd <> Date.MinValue, lDP.S06tabDr4datumOd.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs04", "tabDs04", 0, 0, "datumDo", If(lDP.S06tabDr4datumDo <> Date.MinValue, lDP.S06tabDr4datumDo.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs04", "tabDs04", 0, 0, "r01", ZaokruhliNuly(lDP.S06tabDr4s1, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs04", "tabDs04", 0, 0, "r02", ZaokruhliNuly(lDP.S06tabDr4s2, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs04", "tabDs04", 0, 0, "r03", ZaokruhliNuly(lDP.S06tabDr4s3, 2))

        lXml.SetElementValueByParentPath("//telo/tabD/tabDs05", "tabDs05", 0, 0, "datumOd", If(lDP.S06tabDr5datumOd <> Date.MinValue, lDP.S06tabDr5datumOd.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs05", "tabDs05", 0, 0, "datumDo", If(lDP.S06tabDr5datumDo <> Date.MinValue, lDP.S06tabDr5datumDo.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs05", "tabDs05", 0, 0, "r01", ZaokruhliNuly(lDP.S06tabDr5s1, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs05", "tabDs05", 0, 0, "r02", ZaokruhliNuly(lDP.S06tabDr5s2, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs05", "tabDs05", 0, 0, "r03", ZaokruhliNuly(lDP.S06tabDr5s3, 2))

        lXml.SetElementValueByParentPath("//telo/tabD/tabDs06", "tabDs06", 0, 0, "datumOd", If(lDP.S06tabDr6datumOd <> Date.MinValue, lDP.S06tabDr6datumOd.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs06", "tabDs06", 0, 0, "datumDo", If(lDP.S06tabDr6datumDo <> Date.MinValue, lDP.S06tabDr6datumDo.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs06", "tabDs06", 0, 0, "r01", ZaokruhliNuly(lDP.S06tabDr6s1, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs06", "tabDs06", 0, 0, "r02", ZaokruhliNuly(lDP.S06tabDr6s2, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs06", "tabDs06", 0, 0, "r03", ZaokruhliNuly(lDP.S06tabDr6s3, 2))

        ' Sections 7 and 8 switch to S07-prefixed fields but keep the same shape as sections 2 to
        ' 6: a date pair and three amounts.
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs07", "tabDs07", 0, 0, "datumOd", If(lDP.S07tabDr7datumOd <> Date.MinValue, lDP.S07tabDr7datumOd.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs07", "tabDs07", 0, 0, "datumDo", If(lDP.S07tabDr7datumDo <> Date.MinValue, lDP.S07tabDr7datumDo.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs07", "tabDs07", 0, 0, "r01", ZaokruhliNuly(lDP.S07tabDr7s1, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs07", "tabDs07", 0, 0, "r02", ZaokruhliNuly(lDP.S07tabDr7s2, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs07", "tabDs07", 0, 0, "r03", ZaokruhliNuly(lDP.S07tabDr7s3, 2))

        lXml.SetElementValueByParentPath("//telo/tabD/tabDs08", "tabDs08", 0, 0, "datumOd", If(lDP.S07tabDr8datumOd <> Date.MinValue, lDP.S07tabDr8datumOd.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs08", "tabDs08", 0, 0, "datumDo", If(lDP.S07tabDr8datumDo <> Date.MinValue, lDP.S07tabDr8datumDo.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs08", "tabDs08", 0, 0, "r01", ZaokruhliNuly(lDP.S07tabDr8s1, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs08", "tabDs08", 0, 0, "r02", ZaokruhliNuly(lDP.S07tabDr8s2, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs08", "tabDs08", 0, 0, "r03", ZaokruhliNuly(lDP.S07tabDr8s3, 2))

        ' Section 9 has no date pair, like section 1, only three amounts.
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs09", "tabDs09", 0, 0, "r01", ZaokruhliNuly(lDP.S07tabDr9s1, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs09", "tabDs09", 0, 0, "r02", ZaokruhliNuly(lDP.S07tabDr9s2, 2))
        lXml.SetElementValueByParentPath("//telo/tabD/tabDs09", "tabDs09", 0, 0, "r03", ZaokruhliNuly(lDP.S07tabDr9s3, 2))

        ' tabE has ten rows from S07 fields. tabF below has three rows from S08 fields.
        lXml.SetElementValueByParentPath("//telo/tabE", "tabE", 0, 0, "r01", ZaokruhliNuly(lDP.S07tabEr1, 2))
        lXml.SetElementValueByParentPath("//telo/tabE", "tabE", 0, 0, "r02", ZaokruhliNuly(lDP.S07tabEr2, 2))
        lXml.SetElementValueByParentPath("//telo/tabE", "tabE", 0, 0, "r03", ZaokruhliNuly(lDP.S07tabEr3, 2))
        lXml.SetElementValueByParentPath("//telo/tabE", "tabE", 0, 0, "r04", ZaokruhliNuly(lDP.S07tabEr4, 2))
        lXml.SetElementValueByParentPath("//telo/tabE", "tabE", 0, 0, "r05", ZaokruhliNuly(lDP.S07tabEr5, 2))
        lXml.SetElementValueByParentPath("//telo/tabE", "tabE", 0, 0, "r06", ZaokruhliNuly(lDP.S07tabEr6, 2))
        lXml.SetElementValueByParentPath("//telo/tabE", "tabE", 0, 0, "r07", ZaokruhliNuly(lDP.S07tabEr7, 2))
        lXml.SetElementValueByParentPath("//telo/tabE", "tabE", 0, 0, "r08", ZaokruhliNuly(lDP.S07tabEr8, 2))
        lXml.SetElementValueByParentPath("//telo/tabE", "tabE", 0, 0, "r09", ZaokruhliNuly(lDP.S07tabEr9, 2))
        lXml.SetElementValueByParentPath("//telo/tabE", "tabE", 0, 0, "r10", ZaokruhliNuly(lDP.S07tabEr10, 2))

        lXml.SetElementValueByParentPath("//telo/tabF", "tabF", 0, 0, "r01", ZaokruhliNuly(lDP.S08tabFr1, 2))
        lXml.SetElementValueByParentPath("//telo/tabF", "tabF", 0, 0, "r02", ZaokruhliNuly(lDP.S08tabFr2, 2))
        lXml.SetElementValueByParentPath("//telo/tabF", "tabF", 0, 0, "r03", ZaokruhliNuly(lDP.S08tabFr3, 2))

        ' tabG1 and tabG2 have three rows each and tabG3 has four, all read from S08 fields.
        lXml.SetElementValueByParentPath("//telo/tabG1", "tabG1", 0, 0, "r01", ZaokruhliNuly(lDP.S08tabG1r1, 2))
        lXml.SetElementValueByParentPath("//telo/tabG1", "tabG1", 0, 0, "r02", ZaokruhliNuly(lDP.S08tabG1r2, 2))
        lXml.SetElementValueByParentPath("//telo/tabG1", "tabG1", 0, 0, "r03", ZaokruhliNuly(lDP.S08tabG1r3, 2))

        lXml.SetElementValueByParentPath("//telo/tabG2", "tabG2", 0, 0, "r01", ZaokruhliNuly(lDP.S08tabG2r1, 2))
        lXml.SetElementValueByParentPath("//telo/tabG2", "tabG2", 0, 0, "r02", ZaokruhliNuly(lDP.S08tabG2r2, 2))
        lXml.SetElementValueByParentPath("//telo/tabG2", "tabG2", 0, 0, "r03", ZaokruhliNuly(lDP.S08tabG2r3, 2))

        lXml.SetElementValueByParentPath("//telo/tabG3", "tabG3", 0, 0, "r01", ZaokruhliNuly(lDP.S08tabG3r1, 2))
        lXml.SetElementValueByParentPath("//telo/tabG3", "tabG3", 0, 0, "r02", ZaokruhliNuly(lDP.S08tabG3r2, 2))
        lXml.SetElementValueByParentPath("//telo/tabG3", "tabG3", 0, 0, "r03", ZaokruhliNuly(lDP.S08tabG3r3, 2))
        lXml.SetElementValueByParentPath("//telo/tabG3", "tabG3", 0, 0, "r04", ZaokruhliNuly(lDP.S08tabG3r4, 2))

        ' r01 and r11 sit directly under tabH. Rows r02 to r10 appear twice, in the parallel
        ' groups prijmy and vydavky. Row 5, for example, yields both //telo/tabH/prijmy/r05 and
        ' //telo/tabH/vydavky/r05, from S08tabHr05prijmy and S08tabHr05vydavky.
        lXml.SetElementValueByParentPath("//telo/tabH", "tabH", 0, 0, "r01", ZaokruhliNuly(lDP.S08tabHr01, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/prijmy", "prijmy", 0, 0, "r02", ZaokruhliNuly(lDP.S08tabHr02prijmy, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/prijmy", "prijmy", 0, 0, "r03", ZaokruhliNuly(lDP.S08tabHr03prijmy, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/prijmy", "prijmy", 0, 0, "r04", ZaokruhliNuly(lDP.S08tabHr04prijmy, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/prijmy", "prijmy", 0, 0, "r05", ZaokruhliNuly(lDP.S08tabHr05prijmy, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/prijmy", "prijmy", 0, 0, "r06", ZaokruhliNuly(lDP.S08tabHr06prijmy, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/prijmy", "prijmy", 0, 0, "r07", ZaokruhliNuly(lDP.S08tabHr07prijmy, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/prijmy", "prijmy", 0, 0, "r08", ZaokruhliNuly(lDP.S08tabHr08prijmy, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/prijmy", "prijmy", 0, 0, "r09", ZaokruhliNuly(lDP.S08tabHr09prijmy, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/prijmy", "prijmy", 0, 0, "r10", ZaokruhliNuly(lDP.S08tabHr10prijmy, 2))

        lXml.SetElementValueByParentPath("//telo/tabH/vydavky", "vydavky", 0, 0, "r02", ZaokruhliNuly(lDP.S08tabHr02vydavky, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/vydavky", "vydavky", 0, 0, "r03", ZaokruhliNuly(lDP.S08tabHr03vydavky, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/vydavky", "vydavky", 0, 0, "r04", ZaokruhliNuly(lDP.S08tabHr04vydavky, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/vydavky", "vydavky", 0, 0, "r05", ZaokruhliNuly(lDP.S08tabHr05vydavky, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/vydavky", "vydavky", 0, 0, "r06", ZaokruhliNuly(lDP.S08tabHr06vydavky, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/vydavky", "vydavky", 0, 0, "r07", ZaokruhliNuly(lDP.S08tabHr07vydavky, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/vydavky", "vydavky", 0, 0, "r08", ZaokruhliNuly(lDP.S08tabHr08vydavky, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/vydavky", "vydavky", 0, 0, "r09", ZaokruhliNuly(lDP.S08tabHr09vydavky, 2))
        lXml.SetElementValueByParentPath("//telo/tabH/vydavky", "vydavky", 0, 0, "r10", ZaokruhliNuly(lDP.S08tabHr10vydavky, 2))

        lXml.SetElementValueByParentPath("//telo/tabH", "tabH", 0, 0, "r11", ZaokruhliNuly(lDP.S08tabHr11, 2))

        ' tabI has two layouts. Only a period starting exactly in 2025 gets eighteen rows r01 to
        ' r18, each with druh, vplyvNaR100, nazovZavislejOsoby and kodStatu under its own row
        ' node. Every other year, including 2026 and later, takes the Else branch with the vynosy
        ' and naklady lists.
        If lDP.DatumPriznaniaOd.Year = 2025 Then
            lXml.SetElementValueByParentPath("//telo/tabI/r01", "r01", 0, 0, "druh", lDP.S09tabIr01druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r01", "r01", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr01vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r01", "r01", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr01nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r01", "r01", 0, 0, "kodStatu", lDP.S09tabIr01stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r02", "r02", 0, 0, "druh", lDP.S09tabIr02druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r02", "r02", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr02vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r02", "r02", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr02nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r02", "r02", 0, 0, "kodStatu", lDP.S09tabIr02stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r03", "r03", 0, 0, "druh", lDP.S09tabIr03druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r03", "r03", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr03vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r03", "r03", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr03nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r03", "r03", 0, 0, "kodStatu", lDP.S09tabIr03stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r04", "r04", 0, 0, "druh", lDP.S09tabIr04druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r04", "r04", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr04vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r04", "r04", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr04nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r04", "r04", 0, 0, "kodStatu", lDP.S09tabIr04stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r05", "r05", 0, 0, "druh", lDP.S09tabIr05druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r05", "r05", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr05vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r05", "r05", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr05nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r05", "r05", 0, 0, "kodStatu", lDP.S09tabIr05stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r06", "r06", 0, 0, "druh", lDP.S09tabIr06druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r06", "r06", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr06vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r06", "r06", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr06nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r06", "r06", 0, 0, "kodStatu", lDP.S09tabIr06stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r07", "r07", 0, 0, "druh", lDP.S09tabIr07druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r07", "r07", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr07vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r07", "r07", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr07nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r07", "r07", 0, 0, "kodStatu", lDP.S09tabIr07stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r08", "r08", 0, 0, "druh", lDP.S09tabIr08druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r08", "r08", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr08vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r08", "r08", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr08nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r08", "r08", 0, 0, "kodStatu", lDP.S09tabIr08stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r09", "r09", 0, 0, "druh", lDP.S09tabIr09druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r09", "r09", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr09vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r09", "r09", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr09nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r09", "r09", 0, 0, "kodStatu", lDP.S09tabIr09stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r10", "r10", 0, 0, "druh", ZaokruhliNuly(lDP.S09tabIr10druh, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r10", "r10", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr10vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r10", "r10", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr10nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r10", "r10", 0, 0, "kodStatu", ZaokruhliNuly(lDP.S09tabIr10stat, 2))

            lXml.SetElementValueByParentPath("//telo/tabI/r11", "r11", 0, 0, "druh", lDP.S09tabIr11druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r11", "r11", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr11vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r11", "r11", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr11nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r11", "r11", 0, 0, "kodStatu", lDP.S09tabIr11stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r12", "r12", 0, 0, "druh", lDP.S09tabIr12druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r12", "r12", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr12vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r12", "r12", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr12nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r12", "r12", 0, 0, "kodStatu", lDP.S09tabIr12stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r13", "r13", 0, 0, "druh", lDP.S09tabIr13druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r13", "r13", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr13vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r13", "r13", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr13nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r13", "r13", 0, 0, "kodStatu", lDP.S09tabIr13stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r14", "r14", 0, 0, "druh", lDP.S09tabIr14druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r14", "r14", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr14vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r14", "r14", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr14nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r14", "r14", 0, 0, "kodStatu", lDP.S09tabIr14stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r15", "r15", 0, 0, "druh", lDP.S09tabIr15druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r15", "r15", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr15vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r15", "r15", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr15nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r15", "r15", 0, 0, "kodStatu", lDP.S09tabIr15stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r16", "r16", 0, 0, "druh", lDP.S09tabIr16druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r16", "r16", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr16vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r16", "r16", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr16nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r16", "r16", 0, 0, "kodStatu", lDP.S09tabIr16stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r17", "r17", 0, 0, "druh", lDP.S09tabIr17druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r17", "r17", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr17vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r17", "r17", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr17nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r17", "r17", 0, 0, "kodStatu", lDP.S09tabIr17stat)

            lXml.SetElementValueByParentPath("//telo/tabI/r18", "r18", 0, 0, "druh", lDP.S09tabIr18druh)
            lXml.SetElementValueByParentPath("//telo/tabI/r18", "r18", 0, 0, "vplyvNaR100", ZaokruhliNuly(lDP.S09tabIr18vplyv, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/r18", "r18", 0, 0, "nazovZavislejOsoby", lDP.S09tabIr18nazov)
            lXml.SetElementValueByParentPath("//telo/tabI/r18", "r18", 0, 0, "kodStatu", lDP.S09tabIr18stat)
        Else

            ' In the list layout, vynosy r01 to r07 read the S09 vynosy fields. naklady r01 to r03
            ' read naklady fields, but r04 to r07 read the obstaranie fields, so the naklady list
            ' mixes two lDP field families under one element.
            lXml.SetElementValueByParentPath("//telo/tabI/vynosy", "vynosy", 0, 0, "r01", ZaokruhliNuly(lDP.S09tabIr01vynosy, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/vynosy", "vynosy", 0, 0, "r02", ZaokruhliNuly(lDP.S09tabIr02vynosy, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/vynosy", "vynosy", 0, 0, "r03", ZaokruhliNuly(lDP.S09tabIr03vynosy, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/vynosy", "vynosy", 0, 0, "r04", ZaokruhliNuly(lDP.S09tabIr04vynosy, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/vynosy", "vynosy", 0, 0, "r05", ZaokruhliNuly(lDP.S09tabIr05vynosy, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/vynosy", "vynosy", 0, 0, "r06", ZaokruhliNuly(lDP.S09tabIr06vynosy, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/vynosy", "vynosy", 0, 0, "r07", ZaokruhliNuly(lDP.S09tabIr07vynosy, 2))

            lXml.SetElementValueByParentPath("//telo/tabI/naklady", "naklady", 0, 0, "r01", ZaokruhliNuly(lDP.S09tabIr01naklady, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/naklady", "naklady", 0, 0, "r02", ZaokruhliNuly(lDP.S09tabIr02naklady, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/naklady", "naklady", 0, 0, "r03", ZaokruhliNuly(lDP.S09tabIr03naklady, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/naklady", "naklady", 0, 0, "r04", ZaokruhliNuly(lDP.S09tabIr04obstaranie, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/naklady", "naklady", 0, 0, "r05", ZaokruhliNuly(lDP.S09tabIr05obstaranie, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/naklady", "naklady", 0, 0, "r06", ZaokruhliNuly(lDP.S09tabIr06obstaranie, 2))
            lXml.SetElementValueByParentPath("//telo/tabI/naklady", "naklady", 0, 0, "r07", ZaokruhliNuly(lDP.S09tabIr07obstaranie, 2))
        End If

        ' tabJ r01 and r02 are written for every year.
        lXml.SetElementValueByParentPath("//telo/tabJ", "tabJ", 0, 0, "r01", ZaokruhliNuly(lDP.S09tabJr01, 2))
        lXml.SetElementValueByParentPath("//telo/tabJ", "tabJ", 0, 0, "r02", ZaokruhliNuly(lDP.S09tabJr02, 2))
        ' For a period starting in 2021, tabK has five sections. tabKs01 holds four od/do date
        ' pairs, tabKs02 and tabKs03 hold four amounts each, and tabKs04 and tabKs05 hold five
        ' each. Periods from 2024 get the obmedzenaDanovaPovinnost block and the minimum-tax tabK
        ' layout instead. Other years before 2024 get neither tabK nor obmedzenaDanovaPovinnost
        ' from this method.
        If lDP.DatumPriznaniaOd.Year = 2021 Then
            ' Element names here encode row, section and bound. r03s01od, for example, is row 3,
            ' section 1, start date, read from S09tabKr03s01od.
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs01", "tabKs01", 0, 0, "r01s01od", If(lDP.S09tabKr01s01od <> Date.MinValue, lDP.S09tabKr01s01od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs01", "tabKs01", 0, 0, "r01s01do", If(lDP.S09tabKr01s01do <> Date.MinValue, lDP.S09tabKr01s01do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs01", "tabKs01", 0, 0, "r02s01od", If(lDP.S09tabKr02s01od <> Date.MinValue, lDP.S09tabKr02s01od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs01", "tabKs01", 0, 0, "r02s01do", If(lDP.S09tabKr02s01do <> Date.MinValue, lDP.S09tabKr02s01do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs01", "tabKs01", 0, 0, "r03s01od", If(lDP.S09tabKr03s01od <> Date.MinValue, lDP.S09tabKr03s01od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs01", "tabKs01", 0, 0, "r03s01do", If(lDP.S09tabKr03s01do <> Date.MinValue, lDP.S09tabKr03s01do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs01", "tabKs01", 0, 0, "r04s01od", If(lDP.S09tabKr04s01od <> Date.MinValue, lDP.S09tabKr04s01od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs01", "tabKs01", 0, 0, "r04s01do", If(lDP.S09tabKr04s01do <> Date.MinValue, lDP.S09tabKr04s01do.ToString("dd.MM.yyyy"), ""))

            lXml.SetElementValueByParentPath("//telo/tabK/tabKs02", "tabKs02", 0, 0, "r01s02", ZaokruhliNuly(lDP.S09tabKr01s02, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs02", "tabKs02", 0, 0, "r02s02", ZaokruhliNuly(lDP.S09tabKr02s02, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs02", "tabKs02", 0, 0, "r03s02", ZaokruhliNuly(lDP.S09tabKr03s02, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs02", "tabKs02", 0, 0, "r04s02", ZaokruhliNuly(lDP.S09tabKr04s02, 2))

            lXml.SetElementValueByParentPath("//telo/tabK/tabKs03", "tabKs03", 0, 0, "r01s03", ZaokruhliNuly(lDP.S09tabKr01s03, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs03", "tabKs03", 0, 0, "r02s03", ZaokruhliNuly(lDP.S09tabKr02s03, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs03", "tabKs03", 0, 0, "r03s03", ZaokruhliNuly(lDP.S09tabKr03s03, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs03", "tabKs03", 0, 0, "r04s03", ZaokruhliNuly(lDP.S09tabKr04s03, 2))

            lXml.SetElementValueByParentPath("//telo/tabK/tabKs04", "tabKs04", 0, 0, "r01s04", ZaokruhliNuly(lDP.S09tabKr01s04, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs04", "tabKs04", 0, 0, "r02s04", ZaokruhliNuly(lDP.S09tabKr02s04, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs04", "tabKs04", 0, 0, "r03s04", ZaokruhliNuly(lDP.S09tabKr03s04, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs04", "tabKs04", 0, 0, "r04s04", ZaokruhliNuly(lDP.S09tabKr04s04, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs04", "tabKs04", 0, 0, "r05s04", ZaokruhliNuly(lDP.S09tabKr05s04, 2))

            lXml.SetElementValueByParentPath("//telo/tabK/tabKs05", "tabKs05", 0, 0, "r01s05", ZaokruhliNuly(lDP.S09tabKr01s05, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs05", "tabKs05", 0, 0, "r02s05", ZaokruhliNuly(lDP.S09tabKr02s05, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs05", "tabKs05", 0, 0, "r03s05", ZaokruhliNuly(lDP.S09tabKr03s05, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs05", "tabKs05", 0, 0, "r04s05", ZaokruhliNuly(lDP.S09tabKr04s05, 2))
            lXml.SetElementValueByParentPath("//telo/tabK/tabKs05", "tabKs05", 0, 0, "r05s05", ZaokruhliNuly(lDP.S09tabKr05s05, 2))
        Else
            If lDP.DatumPriznaniaOd.Year >= 2024 Then
                ' obmedzenaDanovaPovinnost takes its two dates and TIN from S09tabJ fields,
                ' although it is a separate element from tabJ.
                lXml.SetElementValueByParentPath("//telo/obmedzenaDanovaPovinnost", "obmedzenaDanovaPovinnost", 0, 0, "datumOd", If(lDP.S09tabJdatumOd <> Date.MinValue, lDP.S09tabJdatumOd.ToString("dd.MM.yyyy"), ""))
                lXml.SetElementValueByParentPath("//telo/obmedzenaDanovaPovinnost", "obmedzenaDanovaPovinnost", 0, 0, "datumDo", If(lDP.S09tabJdatumdo <> Date.MinValue, lDP.S09tabJdatumdo.ToString("dd.MM.yyyy"), ""))
                lXml.SetElementValueByParentPath("//telo/obmedzenaDanovaPovinnost", "taobmedzenaDanovaPovinnostbJ", 0, 0, "TIN", lDP.S09tabJtin)

                ' The minimum-tax tabK layout has four periods, obdobie1 to obdobie4. Each has a
                ' date range and four amounts mapped from S10Kr<period>s1od/s1do and s2 to s5; for
                ' example, obdobie3 zostavajucaCast comes from S10Kr3s5.
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie1", "obdobie1", 0, 0, "datumOd", If(lDP.S10Kr1s1od <> Date.MinValue, lDP.S10Kr1s1od.ToString("dd.MM.yyyy"), ""))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie1", "obdobie1", 0, 0, "datumDo", If(lDP.S10Kr1s1do <> Date.MinValue, lDP.S10Kr1s1do.ToString("dd.MM.yyyy"), ""))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie1", "obdobie1", 0, 0, "vyskaKladnehoRozdielu", ZaokruhliNuly(lDP.S10Kr1s2, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie1", "obdobie1", 0, 0, "zapocitanaVPredObdobiach", ZaokruhliNuly(lDP.S10Kr1s3, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie1", "obdobie1", 0, 0, "zapocitanaVDanomObdobi", ZaokruhliNuly(lDP.S10Kr1s4, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie1", "obdobie1", 0, 0, "zostavajucaCast", ZaokruhliNuly(lDP.S10Kr1s5, 2))

                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie2", "obdobie2", 0, 0, "datumOd", If(lDP.S10Kr2s1od <> Date.MinValue, lDP.S10Kr2s1od.ToString("dd.MM.yyyy"), ""))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie2", "obdobie2", 0, 0, "datumDo", If(lDP.S10Kr2s1do <> Date.MinValue, lDP.S10Kr2s1do.ToString("dd.MM.yyyy"), ""))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie2", "obdobie2", 0, 0, "vyskaKladnehoRozdielu", ZaokruhliNuly(lDP.S10Kr2s2, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie2", "obdobie2", 0, 0, "zapocitanaVPredObdobiach", ZaokruhliNuly(lDP.S10Kr2s3, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie2", "obdobie2", 0, 0, "zapocitanaVDanomObdobi", ZaokruhliNuly(lDP.S10Kr2s4, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie2", "obdobie2", 0, 0, "zostavajucaCast", ZaokruhliNuly(lDP.S10Kr2s5, 2))

                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie3", "obdobie3", 0, 0, "datumOd", If(lDP.S10Kr3s1od <> Date.MinValue, lDP.S10Kr3s1od.ToString("dd.MM.yyyy"), ""))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie3", "obdobie3", 0, 0, "datumDo", If(lDP.S10Kr3s1do <> Date.MinValue, lDP.S10Kr3s1do.ToString("dd.MM.yyyy"), ""))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie3", "obdobie3", 0, 0, "vyskaKladnehoRozdielu", ZaokruhliNuly(lDP.S10Kr3s2, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie3", "obdobie3", 0, 0, "zapocitanaVPredObdobiach", ZaokruhliNuly(lDP.S10Kr3s3, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie3", "obdobie3", 0, 0, "zapocitanaVDanomObdobi", ZaokruhliNuly(lDP.S10Kr3s4, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie3", "obdobie3", 0, 0, "zostavajucaCast", ZaokruhliNuly(lDP.S10Kr3s5, 2))

                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie4", "obdobie4", 0, 0, "datumOd", If(lDP.S10Kr4s1od <> Date.MinValue, lDP.S10Kr4s1od.ToString("dd.MM.yyyy"), ""))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie4", "obdobie4", 0, 0, "datumDo", If(lDP.S10Kr4s1do <> Date.MinValue, lDP.S10Kr4s1do.ToString("dd.MM.yyyy"), ""))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie4", "obdobie4", 0, 0, "vyskaKladnehoRozdielu", ZaokruhliNuly(lDP.S10Kr4s2, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie4", "obdobie4", 0, 0, "zapocitanaVPredObdobiach", ZaokruhliNuly(lDP.S10Kr4s3, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie4", "obdobie4", 0, 0, "zapocitanaVDanomObdobi", ZaokruhliNuly(lDP.S10Kr4s4, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/obdobiaMinimalDane/obdobie4", "obdobie4", 0, 0, "zostavajucaCast", ZaokruhliNuly(lDP.S10Kr4s5, 2))

                ' Only zapocitanaVDanomObdobi and zostavajucaCast have totals, taken from row 5
                ' (S10Kr5s4 and S10Kr5s5). The other columns have no spolu element.
                lXml.SetElementValueByParentPath("//telo/tabK/spolu", "spolu", 0, 0, "zapocitanaVDanomObdobi", ZaokruhliNuly(lDP.S10Kr5s4, 2))
                lXml.SetElementValueByParentPath("//telo/tabK/spolu", "spolu", 0, 0, "zostavajucaCast", ZaokruhliNuly(lDP.S10Kr5s5, 2))

                ' tabL is written only when the period starts in 2024. Periods from 2025 get the
                ' tabK layout above but no tabL.
                If lDP.DatumPriznaniaOd.Year = 2024 Then
                    lXml.SetElementValueByParentPath("//telo/tabL", "tabL", 0, 0, "r1", ZaokruhliNuly(lDP.S10Kr5s4, 2))
                    lXml.SetElementValueByParentPath("//telo/tabL", "tabL", 0, 0, "r2", ZaokruhliNuly(lDP.S10Kr5s4, 2))
                    lXml.SetElementValueByParentPath("//telo/tabL", "tabL", 0, 0, "r3", ZaokruhliNuly(lDP.S10Kr5s4, 2))
                    lXml.SetElementValueByParentPath("//telo/tabL", "tabL", 0, 0, "r4", ZaokruhliNuly(lDP.S10Kr5s4, 2))
                    lXml.SetElementValueByParentPath("//telo/tabL", "tabL", 0, 0, "r5", ZaokruhliNuly(lDP.S10Kr5s4, 2))
                End If

            End If

        End If

        ' zdaneniePar17f is written for every year. Rows r01 to r06 and r14 to r19 are two-column
        ' rows, with s1 and s2 children under their own row node. Rows r07 to r13 and r20 to r31
        ' are single values directly under zdaneniePar17f.
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r01", "r01", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr01s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r01", "r01", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr01s2, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r02", "r02", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr02s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r02", "r02", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr02s2, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r03", "r03", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr03s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r03", "r03", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr03s2, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r04", "r04", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr04s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r04", "r04", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr04s2, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r05", "r05", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr05s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r05", "r05", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr05s2, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r06", "r06", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr06s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r06", "r06", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr06s2, 2))

        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r07", ZaokruhliNuly(lDP.S10par17Fr07, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r08", ZaokruhliNuly(lDP.S10par17Fr08, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r09", ZaokruhliNuly(lDP.S10par17Fr09, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r10", ZaokruhliNuly(lDP.S10par17Fr10, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r11", ZaokruhliNuly(lDP.S10par17Fr11, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r12", ZaokruhliNuly(lDP.S10par17Fr12, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r13", ZaokruhliNuly(lDP.S10par17Fr13, 2))

        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r14", "r14", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr14s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r14", "r14", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr14s2, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r15", "r15", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr15s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r15", "r15", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr15s2, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r16", "r16", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr16s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r16", "r16", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr16s2, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r17", "r17", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr17s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r17", "r17", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr17s2, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r18", "r18", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr18s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r18", "r18", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr18s2, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r19", "r19", 0, 0, "s1", ZaokruhliNuly(lDP.S10par17Fr19s1, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f/r19", "r19", 0, 0, "s2", ZaokruhliNuly(lDP.S10par17Fr19s2, 2))

        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r20", ZaokruhliNuly(lDP.S10par17Fr20, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r21", ZaokruhliNuly(lDP.S10par17Fr21, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r22", ZaokruhliNuly(lDP.S10par17Fr22, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r23", ZaokruhliNuly(lDP.S10par17Fr23, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r24", ZaokruhliNuly(lDP.S10par17Fr24, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r25", ZaokruhliNuly(lDP.S10par17Fr25, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r26", ZaokruhliNuly(lDP.S10par17Fr26, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r27", ZaokruhliNuly(lDP.S10par17Fr27, 2))
        ' r28 is the only row in this table rounded with 0 as the precision argument instead of 2.
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r28", ZaokruhliNuly(lDP.S10par17Fr28, 0))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r29", ZaokruhliNuly(lDP.S10par17Fr29, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r30", ZaokruhliNuly(lDP.S10par17Fr30, 2))
        lXml.SetElementValueByParentPath("//telo/zdaneniePar17f", "zdaneniePar17f", 0, 0, "r31", ZaokruhliNuly(lDP.S10par17Fr31, 2))

        ' From 2024 the profit-share rows go under podielyNaZiskuPar51e; before that they go under
        ' podielyNaZisku. Both branches read the same S11podiely fields and differ only in the
        ' parent path, so a change to any row mapping has to be made in both. r08 in each branch
        ' is formatted with 00, so 3 becomes 03.
        If lDP.DatumPriznaniaOd.Year >= 2024 Then
            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e", "podielyNaZisku", 0, 0, "r01", ZaokruhliNuly(lDP.S11podielyR01, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e", "podielyNaZisku", 0, 0, "r02", ZaokruhliNuly(lDP.S11podielyR02, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e", "podielyNaZisku", 0, 0, "r03", ZaokruhliNuly(lDP.S11podielyR03, 2))

            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e/r04", "r04", 0, 0, "s1", ZaokruhliNuly(lDP.S11podielyR04s1, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e/r04", "r04", 0, 0, "s2", ZaokruhliNuly(lDP.S11podielyR04s2, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e/r05", "r05", 0, 0, "s1", ZaokruhliNuly(lDP.S11podielyR05s1, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e/r05", "r05", 0, 0, "s2", ZaokruhliNuly(lDP.S11podielyR05s2, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e/r06", "r06", 0, 0, "s1", ZaokruhliNuly(lDP.S11podielyR06s1, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e/r06", "r06", 0, 0, "s2", ZaokruhliNuly(lDP.S11podielyR06s2, 2))

            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e", "podielyNaZisku", 0, 0, "r07", ZaokruhliNuly(lDP.S11podielyR07, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e", "podielyNaZisku", 0, 0, "r08", lDP.S11podielyR08.ToString("00"))
            lXml.SetElementValueByParentPath("//telo/podielyNaZiskuPar51e", "podielyNaZisku", 0, 0, "r09", ZaokruhliNuly(lDP.S11podielyR09, 2))

        Else
            lXml.SetElementValueByParentPath("//telo/podielyNaZisku", "podielyNaZisku", 0, 0, "r01", ZaokruhliNuly(lDP.S11podielyR01, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZisku", "podielyNaZisku", 0, 0, "r02", ZaokruhliNuly(lDP.S11podielyR02, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZisku", "podielyNaZisku", 0, 0, "r03", ZaokruhliNuly(lDP.S11podielyR03, 2))

            lXml.SetElementValueByParentPath("//telo/podielyNaZisku/r04", "r04", 0, 0, "s1", ZaokruhliNuly(lDP.S11podielyR04s1, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZisku/r04", "r04", 0, 0, "s2", ZaokruhliNuly(lDP.S11podielyR04s2, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZisku/r05", "r05", 0, 0, "s1", ZaokruhliNuly(lDP.S11podielyR05s1, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZisku/r05", "r05", 0, 0, "s2", ZaokruhliNuly(lDP.S11podielyR05s2, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZisku/r06", "r06", 0, 0, "s1", ZaokruhliNuly(lDP.S11podielyR06s1, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZisku/r06", "r06", 0, 0, "s2", ZaokruhliNuly(lDP.S11podielyR06s2, 2))

            lXml.SetElementValueByParentPath("//telo/podielyNaZisku", "podielyNaZisku", 0, 0, "r07", ZaokruhliNuly(lDP.S11podielyR07, 2))
            lXml.SetElementValueByParentPath("//telo/podielyNaZisku", "podielyNaZisku", 0, 0, "r08", lDP.S11podielyR08.ToString("00"))
            lXml.SetElementValueByParentPath("//telo/podielyNaZisku", "podielyNaZisku", 0, 0, "r09", ZaokruhliNuly(lDP.S11podielyR09, 2))
        End If

        ' Income from state bonds is written only from 2025. Each row has two columns, s1 and s2,
        ' read from S13r<row>s1 and S13r<row>s2.
        If lDP.DatumPriznaniaOd.Year >= 2025 Then
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r1", "r1", 0, 0, "s1", ZaokruhliNuly(lDP.S13r1s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r1", "r1", 0, 0, "s2", ZaokruhliNuly(lDP.S13r1s2, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r2", "r2", 0, 0, "s1", ZaokruhliNuly(lDP.S13r2s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r2", "r2", 0, 0, "s2", ZaokruhliNuly(lDP.S13r2s2, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r3", "r3", 0, 0, "s1", ZaokruhliNuly(lDP.S13r3s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r3", "r3", 0, 0, "s2", ZaokruhliNuly(lDP.S13r3s2, 2))

            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r5", "r5", 0, 0, "s1", ZaokruhliNuly(lDP.S13r5s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r5", "r5", 0, 0, "s2", ZaokruhliNuly(lDP.S13r5s2, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r6", "r6", 0, 0, "s1", ZaokruhliNuly(lDP.S13r6s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r6", "r6", 0, 0, "s2", ZaokruhliNuly(lDP.S13r6s2, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r7", "r7", 0, 0, "s1", ZaokruhliNuly(lDP.S13r7s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r7", "r7", 0, 0, "s2", ZaokruhliNuly(lDP.S13r7s2, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r8", "r8", 0, 0, "s1", ZaokruhliNuly(lDP.S13r8s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r8", "r8", 0, 0, "s2", ZaokruhliNuly(lDP.S13r8s2, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r9", "r9", 0, 0, "s1", ZaokruhliNuly(lDP.S13r9s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r9", "r9", 0, 0, "s2", ZaokruhliNuly(lDP.S13r9s2, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r10", "r10", 0, 0, "s1", ZaokruhliNuly(lDP.S13r10s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r10", "r10", 0, 0, "s2", ZaokruhliNuly(lDP.S13r10s2, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r11", "r11", 0, 0, "s1", ZaokruhliNuly(lDP.S13r11s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r11", "r11", 0, 0, "s2", ZaokruhliNuly(lDP.S13r11s2, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r12", "r12", 0, 0, "s1", ZaokruhliNuly(lDP.S13r12s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r12", "r12", 0, 0, "s2", ZaokruhliNuly(lDP.S13r12s2, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r13", "r13", 0, 0, "s1", ZaokruhliNuly(lDP.S13r13s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r13", "r13", 0, 0, "s2", ZaokruhliNuly(lDP.S13r13s2, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r14", "r14", 0, 0, "s1", ZaokruhliNuly(lDP.S13r14s1, 2))
            lXml.SetElementValueByParentPath("//telo/vynosyZoStatnychDlhopisov/r14", "r14", 0, 0, "s2", ZaokruhliNuly(lDP.S13r14s2, 2))

        End If

        ' The par. 50 flag is False → 0, anything else → 1. From 2025 it goes to c7paragraf50; for
        ' every year before 2025 it goes to c6paragraf50, including years whose rows below use the
        ' c4 names.
        If lDP.DatumPriznaniaOd.Year >= 2025 Then
            lXml.SetElementValueByParentPath("//telo", "c7paragraf50", 0, 0, "c7paragraf50", If(lDP.S12c4par50 = False, "0", "1"))
        Else
            lXml.SetElementValueByParentPath("//telo", "c6paragraf50", 0, 0, "c6paragraf50", If(lDP.S12c4par50 = False, "0", "1"))
        End If
        ' suhlasZasl is written under the same name for every year.
        lXml.SetElementValueByParentPath("//telo", "suhlasZasl", 0, 0, "suhlasZasl", If(lDP.S12c4suhlas = False, "0", "1"))

        ' Exactly one of the c6, c7 or c4 row groups is written per export, and all three read the
        ' same S12 fields of lDP. A 2024 period gives c6, 2025 and later give c7, and any earlier
        ' year gives c4.
        If lDP.DatumPriznaniaOd.Year = 2024 Then

            lXml.SetElementValueByParentPath("//telo", "c6r1", 0, 0, "c6r1", ZaokruhliNuly(lDP.S12c4r1, 2))
            lXml.SetElementValueByParentPath("//telo", "c6r2", 0, 0, "c6r2", ZaokruhliNuly(lDP.S12c4r2, 2))
            lXml.SetElementValueByParentPath("//telo", "c6r3", 0, 0, "c6r3", ZaokruhliNuly(lDP.S12c4r3, 2))
            lXml.SetElementValueByParentPath("//telo", "c6r4", 0, 0, "c6r4", ZaokruhliNuly(lDP.S12c4r4, 2))

            ' The pattern # writes 5 for a value of 5 but an empty string for 0, so a zero leaves
            ' this element empty rather than 0. c7r5 and c4r5 below behave the same way.
            lXml.SetElementValueByParentPath("//telo", "c6r5", 0, 0, "c6r5", lDP.S12c4r5.ToString("#"))

            lXml.SetElementValueByParentPath("//telo/c6prijimatel1", "c6prijimatel1", 0, 0, "suma", ZaokruhliNuly(lDP.S12prijimatelSuma, 2))
            lXml.SetElementValueByParentPath("//telo/c6prijimatel1", "c6prijimatel1", 0, 0, "ico", lDP.S12prijimatelICO)
            If lDP.DatumPriznaniaOd.Year = 2020 Then
                lXml.SetElementValueByParentPath("//telo/c6prijimatel1", "c6prijimatel1", 0, 0, "pravnaForma", lDP.S12prijimatelPravnaForma)
            End If

            ' The recipient name goes one level deeper, into the riadok child of obchodneMeno
            ' under c6prijimatel1.
            lXml.SetElementValueByParentPath("//telo/c6prijimatel1/obchodneMeno", "obchodneMeno", 0, 0, "riadok", lDP.S12prijimatelObchodneMeno)

            If lDP.DatumPriznaniaOd.Year = 2020 Then
                lXml.SetElementValueByParentPath("//telo/c6prijimatel1", "c6prijimatel1", 0, 0, "ulica", lDP.S12prijimatelUlica)
                lXml.SetElementValueByParentPath("//telo/c6prijimatel1", "c6prijimatel1", 0, 0, "cislo", lDP.S12prijimatelCislo)
                lXml.SetElementValueByParentPath("//telo/c6prijimatel1", "c6prijimatel1", 0, 0, "psc", If(Not lDP.S12prijimatelPSC.IsEmpty(), ChrTran(lDP.S12prijimatelPSC.Trim, " ", ""), ""))
                lXml.SetElementValueByParentPath("//telo/c6prijimatel1", "c6prijimatel1", 0, 0, "obec", lDP.S12prijimatelObec)
            End If
        Else
            ' From 2025 the c7 recipient block holds only suma, ico and the name; this branch
            ' writes no pravnaForma and no address.
            If lDP.DatumPriznaniaOd.Year >= 2025 Then
                lXml.SetElementValueByParentPath("//telo", "c7r1", 0, 0, "c7r1", ZaokruhliNuly(lDP.S12c4r1, 2))
                lXml.SetElementValueByParentPath("//telo", "c7r2", 0, 0, "c7r2", ZaokruhliNuly(lDP.S12c4r2, 2))
                lXml.SetElementValueByParentPath("//telo", "c7r3", 0, 0, "c7r3", ZaokruhliNuly(lDP.S12c4r3, 2))
                lXml.SetElementValueByParentPath("//telo", "c7r4", 0, 0, "c7r4", ZaokruhliNuly(lDP.S12c4r4, 2))

                lXml.SetElementValueByParentPath("//telo", "c7r5", 0, 0, "c7r5", lDP.S12c4r5.ToString("#"))

                lXml.SetElementValueByParentPath("//telo/c7prijimatel1", "c7prijimatel1", 0, 0, "suma", ZaokruhliNuly(lDP.S12prijimatelSuma, 2))
                lXml.SetElementValueByParentPath("//telo/c7prijimatel1", "c7prijimatel1", 0, 0, "ico", lDP.S12prijimatelICO)

                lXml.SetElementValueByParentPath("//telo/c7prijimatel1/obchodneMeno", "obchodneMeno", 0, 0, "riadok", lDP.S12prijimatelObchodneMeno)


            Else
                ' Periods before 2024 use the c4 names for the same five rows and the recipient,
                ' from the same S12 fields as the c6 and c7 branches.
                lXml.SetElementValueByParentPath("//telo", "c4r1", 0, 0, "c4r1", ZaokruhliNuly(lDP.S12c4r1, 2))
                lXml.SetElementValueByParentPath("//telo", "c4r2", 0, 0, "c4r2", ZaokruhliNuly(lDP.S12c4r2, 2))
                lXml.SetElementValueByParentPath("//telo", "c4r3", 0, 0, "c4r3", ZaokruhliNuly(lDP.S12c4r3, 2))
                lXml.SetElementValueByParentPath("//telo", "c4r4", 0, 0, "c4r4", ZaokruhliNuly(lDP.S12c4r4, 2))

                lXml.SetElementValueByParentPath("//telo", "c4r5", 0, 0, "c4r5", lDP.S12c4r5.ToString("#"))

                lXml.SetElementValueByParentPath("//telo/c4prijimatel1", "c4prijimatel1", 0, 0, "suma", ZaokruhliNuly(lDP.S12prijimatelSuma, 2))
                lXml.SetElementValueByParentPath("//telo/c4prijimatel1", "c4prijimatel1", 0, 0, "ico", lDP.S12prijimatelICO)
                ' pravnaForma and the recipient address are written only when the period starts in
                ' 2020. For other years before 2024, c4prijimatel1 gets only suma, ico and name.
                If lDP.DatumPriznaniaOd.Year = 2020 Then
                    lXml.SetElementValueByParentPath("//telo/c4prijimatel1", "c4prijimatel1", 0, 0, "pravnaForma", lDP.S12prijimatelPravnaForma)
                End If

                lXml.SetElementValueByParentPath("//telo/c4prijimatel1/obchodneMeno", "obchodneMeno", 0, 0, "riadok", lDP.S12prijimatelObchodneMeno)

                If lDP.DatumPriznaniaOd.Year = 2020 Then
                    lXml.SetElementValueByParentPath("//telo/c4prijimatel1", "c4prijimatel1", 0, 0, "ulica", lDP.S12prijimatelUlica)
                    lXml.SetElementValueByParentPath("//telo/c4prijimatel1", "c4prijimatel1", 0, 0, "cislo", lDP.S12prijimatelCislo)
                    lXml.SetElementValueByParentPath("//telo/c4prijimatel1", "c4prijimatel1", 0, 0, "psc", If(Not lDP.S12prijimatelPSC.IsEmpty(), ChrTran(lDP.S12prijimatelPSC.Trim, " ", ""), ""))
                    lXml.SetElementValueByParentPath("//telo/c4prijimatel1", "c4prijimatel1", 0, 0, "obec", lDP.S12prijimatelObec)
                End If
            End If
        End If

        ' osobitneZaznamy is written as the raw text stored on lDP, with no trimming or length
        ' handling.
        lXml.SetElementValueByParentPath("//telo", "osobitneZaznamy", 0, 0, "osobitneZaznamy", lDP.S12osobitneZaznamy)

        ' The opravnenaOsoba block holds the name, titles before and after, and position. It is
        ' followed by a trvalyPobyt address with the usual postal code handling, telephone and
        ' email or fax, all written as stored on lDP.
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba", "opravnenaOsoba", 0, 0, "priezvisko", lDP.S13Priezvisko)
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba", "opravnenaOsoba", 0, 0, "meno", lDP.S13Meno)
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba", "opravnenaOsoba", 0, 0, "titul", lDP.S13Titul)
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba", "opravnenaOsoba", 0, 0, "titulZa", lDP.S13TitulZa)
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba", "opravnenaOsoba", 0, 0, "postavenie", lDP.S13Postavenie)
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba/trvalyPobyt", "trvalyPobyt", 0, 0, "ulica", lDP.S13Ulica)
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba/trvalyPobyt", "trvalyPobyt", 0, 0, "cislo", lDP.S13Cislo)
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba/trvalyPobyt", "trvalyPobyt", 0, 0, "psc", If(Not lDP.S13PSC.IsEmpty(), ChrTran(lDP.S13PSC.Trim, " ", ""), ""))
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba/trvalyPobyt", "trvalyPobyt", 0, 0, "obec", lDP.S13Obec)
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba/trvalyPobyt", "trvalyPobyt", 0, 0, "stat", lDP.S13stat)
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba/trvalyPobyt", "trvalyPobyt", 0, 0, "tel", lDP.S13telefon)
        lXml.SetElementValueByParentPath("//telo/opravnenaOsoba/trvalyPobyt", "trvalyPobyt", 0, 0, "emailFax", lDP.S13emailFax)
        ' pocetPriloh is padded to three digits with 000, so 2 attachments become 002 and 0
        ' becomes 000.
        lXml.SetElementValueByParentPath("//telo", "pocetPriloh", 0, 0, "pocetPriloh", lDP.S13pocetPriloh.ToString("000"))
        lXml.SetElementValueByParentPath("//telo", "datumVyhlasenia", 0, 0, "datumVyhlasenia", If(lDP.S13datumVyhlasenia <> Date.MinValue, lDP.S13datumVyhlasenia.ToString("dd.MM.yyyy"), ""))
        ' The par. 17f payment plan writes its ziadam17f flag, then up to five splatka nodes. The
        ' third argument runs from 0 to 4, one value per installment, pairing S13splatkaNdatum
        ' with S13splatkaNsuma for N from 1 to 5. An installment with an unset date still gets its
        ' suma written.
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f", "platenieDanePar17f", 0, 0, "ziadam17f", If(lDP.S13ziadam17f = False, "0", "1"))
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f/splatka", "splatka", 0, 0, "datumSplat", If(lDP.S13splatka1datum <> Date.MinValue, lDP.S13splatka1datum.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f/splatka", "splatka", 0, 0, "suma", ZaokruhliNuly(lDP.S13splatka1suma, 2))
        ' Index 1 addresses the second splatka node. Indices 2 to 4 below continue the same way
        ' for installments 3 to 5, and each datumSplat/suma pair must share its index.
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f/splatka", "splatka", 1, 0, "datumSplat", If(lDP.S13splatka2datum <> Date.MinValue, lDP.S13splatka2datum.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f/splatka", "splatka", 1, 0, "suma", ZaokruhliNuly(lDP.S13splatka2suma, 2))
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f/splatka", "splatka", 2, 0, "datumSplat", If(lDP.S13splatka3datum <> Date.MinValue, lDP.S13splatka3datum.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f/splatka", "splatka", 2, 0, "suma", ZaokruhliNuly(lDP.S13splatka3suma, 2))
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f/splatka", "splatka", 3, 0, "datumSplat", If(lDP.S13splatka4datum <> Date.MinValue, lDP.S13splatka4datum.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f/splatka", "splatka", 3, 0, "suma", ZaokruhliNuly(lDP.S13splatka4suma, 2))
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f/splatka", "splatka", 4, 0, "datumSplat", If(lDP.S13splatka5datum <> Date.MinValue, lDP.S13splatka5datum.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f/splatka", "splatka", 4, 0, "suma", ZaokruhliNuly(lDP.S13splatka5suma, 2))
        ' The signature date S13datumPodpis goes to the datum child of platenieDanePar17f, not
        ' into any splatka node.
        lXml.SetElementValueByParentPath("//telo/platenieDanePar17f", "platenieDanePar17f", 0, 0, "datum", If(lDP.S13datumPodpis <> Date.MinValue, lDP.S13datumPodpis.ToString("dd.MM.yyyy"), ""))

        ' The refund flag is always written. A payment method is written only when VratitPreplatok
        ' is True, and then exactly one child: poukazka with 1 for a postal order, or otherwise
        ' ucet, which is 1 for Na_účet and 0 for any other method. When VratitPreplatok is False,
        ' neither child is set.
        lXml.SetElementValueByParentPath("//telo/vrateniePreplatku", "vrateniePreplatku", 0, 0, "vratit", If(lDP.VratitPreplatok = False, "0", "1"))
        If lDP.VratitPreplatok = True Then
            If lDP.S13sposobPlatby = eDppoSposobPlatby.Poštovou_poukážkou Then
                ' Inside this branch the method is already known to be a postal order, so the
                ' expression always yields 1.
                lXml.SetElementValueByParentPath("//telo/vrateniePreplatku/sposobPlatby", "sposobPlatby", 0, 0, "poukazka", If(lDP.S13sposobPlatby <> eDppoSposobPlatby.Poštovou_poukážkou, "0", "1"))
            Else
                lXml.SetElementValueByParentPath("//telo/vrateniePreplatku/sposobPlatby", "sposobPlatby", 0, 0, "ucet", If(lDP.S13sposobPlatby <> eDppoSposobPlatby.Na_účet, "0", "1"))
            End If
        End If
        ' The IBAN is written whether or not a refund is requested, straight from S13platbaIBAN.
        lXml.SetElementValueByParentPath("//telo/vrateniePreplatku/bankovyUcet", "bankovyUcet", 0, 0, "IBAN", lDP.S13platbaIBAN)

        lXml.SetElementValueByParentPath("//telo/vrateniePreplatku", "vrateniePreplatku", 0, 0, "datum", lDP.S13datumPreplatok.ToString("dd.MM.yyyy"))


        ' The prilPar13aA13b annex alternates amounts and identifiers: r01, the software patent
        ' number, r02, the patent number, then r03. The identifiers are written as raw text.
        lXml.SetElementValueByParentPath("//telo/prilPar13aA13b", "prilPar13aA13b", 0, 0, "r01", ZaokruhliNuly(lDP.S14par13r01, 2))
        lXml.SetElementValueByParentPath("//telo/prilPar13aA13b", "prilPar13aA13b", 0, 0, "cisloPatentuSoftver", lDP.S14par13softver)
        lXml.SetElementValueByParentPath("//telo/prilPar13aA13b", "prilPar13aA13b", 0, 0, "r02", ZaokruhliNuly(lDP.S14par13r02, 2))
        lXml.SetElementValueByParentPath("//telo/prilPar13aA13b", "prilPar13aA13b", 0, 0, "cisloPatentu", lDP.S14par13cislo)
        lXml.SetElementValueByParentPath("//telo/prilPar13aA13b", "prilPar13aA13b", 0, 0, "r03", ZaokruhliNuly(lDP.S14par13r03, 2))

        ' projektCislo and pocetProjektov are padded to three digits, so 1 becomes 001. Unlike the
        ' priloha sequence numbers further down, a zero here is written as 000, not as an empty
        ' string.
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "prilPar30cOdpocetVydavkov", 0, 0, "projektCislo", lDP.S15projektCislo.ToString("000"))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "prilPar30cOdpocetVydavkov", 0, 0, "pocetProjektov", lDP.S15pocetProjektov.ToString("000"))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "prilPar30cOdpocetVydavkov", 0, 0, "datumRealizacie", If(lDP.S15datumRealizacie <> Date.MinValue, lDP.S15datumRealizacie.ToString("dd.MM.yyyy"), ""))

        ' The par. 30c annex has five rows, each with a date range and two amounts. s02 reads the
        ' narok field and s03 the odpocet field of the same row.
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r01", "r01", 0, 0, "s01Od", If(lDP.S15datumr01s01Od <> Date.MinValue, lDP.S15datumr01s01Od.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r01", "r01", 0, 0, "s01Do", If(lDP.S15datumr01s01Do <> Date.MinValue, lDP.S15datumr01s01Do.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r01", "r01", 0, 0, "s02", ZaokruhliNuly(lDP.S15r01s02narok, 2))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r01", "r01", 0, 0, "s03", ZaokruhliNuly(lDP.S15r01s03odpocet, 2))

        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r02", "r02", 0, 0, "s01Od", If(lDP.S15datumr02s01Od <> Date.MinValue, lDP.S15datumr02s01Od.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r02", "r02", 0, 0, "s01Do", If(lDP.S15datumr02s01Do <> Date.MinValue, lDP.S15datumr02s01Do.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r02", "r02", 0, 0, "s02", ZaokruhliNuly(lDP.S15r02s02narok, 2))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r02", "r02", 0, 0, "s03", ZaokruhliNuly(lDP.S15r02s03odpocet, 2))

        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r03", "r03", 0, 0, "s01Od", If(lDP.S15datumr03s01Od <> Date.MinValue, lDP.S15datumr03s01Od.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r03", "r03", 0, 0, "s01Do", If(lDP.S15datumr03s01Do <> Date.MinValue, lDP.S15datumr03s01Do.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r03", "r03", 0, 0, "s02", ZaokruhliNuly(lDP.S15r03s02narok, 2))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r03", "r03", 0, 0, "s03", ZaokruhliNuly(lDP.S15r03s03odpocet, 2))

        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r04", "r04", 0, 0, "s01Od", If(lDP.S15datumr04s01Od <> Date.MinValue, lDP.S15datumr04s01Od.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r04", "r04", 0, 0, "s01Do", If(lDP.S15datumr04s01Do <> Date.MinValue, lDP.S15datumr04s01Do.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r04", "r04", 0, 0, "s02", ZaokruhliNuly(lDP.S15r04s02narok, 2))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r04", "r04", 0, 0, "s03", ZaokruhliNuly(lDP.S15r04s03odpocet, 2))

        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r05", "r05", 0, 0, "s01Od", If(lDP.S15datumr05s01Od <> Date.MinValue, lDP.S15datumr05s01Od.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r05", "r05", 0, 0, "s01Do", If(lDP.S15datumr05s01Do <> Date.MinValue, lDP.S15datumr05s01Do.ToString("dd.MM.yyyy"), ""))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r05", "r05", 0, 0, "s02", ZaokruhliNuly(lDP.S15r05s02narok, 2))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r05", "r05", 0, 0, "s03", ZaokruhliNuly(lDP.S15r05s03odpocet, 2))

        ' r06, the text field ciele, and r07 to r09 sit directly under the annex, after its five
        ' rows.
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "prilPar30cOdpocetVydavkov", 0, 0, "r06", ZaokruhliNuly(lDP.S15r06, 2))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "prilPar30cOdpocetVydavkov", 0, 0, "ciele", lDP.S15ciele)
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "prilPar30cOdpocetVydavkov", 0, 0, "r07", ZaokruhliNuly(lDP.S15r07, 2))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "prilPar30cOdpocetVydavkov", 0, 0, "r08", ZaokruhliNuly(lDP.S15r08, 2))
        lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "prilPar30cOdpocetVydavkov", 0, 0, "r09", ZaokruhliNuly(lDP.S15r09, 2))
        ' The sport deduction annex is written only from 2025. Its five rows mirror the par. 30c
        ' rows above and read S18 fields, followed by totals r06 to r08.
        If lDP.DatumPriznaniaOd.Year >= 2025 Then
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r01", "r01", 0, 0, "s01Od", If(lDP.S18r1Od <> Date.MinValue, lDP.S18r1Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r01", "r01", 0, 0, "s01Do", If(lDP.S18r1Do <> Date.MinValue, lDP.S18r1Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r01", "r01", 0, 0, "s02", ZaokruhliNuly(lDP.S18r1s2, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r01", "r01", 0, 0, "s03", ZaokruhliNuly(lDP.S18r1s3, 2))

            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r02", "r02", 0, 0, "s01Od", If(lDP.S18r2Od <> Date.MinValue, lDP.S18r2Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r02", "r02", 0, 0, "s01Do", If(lDP.S18r2Do <> Date.MinValue, lDP.S18r2Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r02", "r02", 0, 0, "s02", ZaokruhliNuly(lDP.S18r2s2, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r02", "r02", 0, 0, "s03", ZaokruhliNuly(lDP.S18r2s3, 2))

            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r03", "r03", 0, 0, "s01Od", If(lDP.S18r3Od <> Date.MinValue, lDP.S18r3Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r03", "r03", 0, 0, "s01Do", If(lDP.S18r3Do <> Date.MinValue, lDP.S18r3Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r03", "r03", 0, 0, "s02", ZaokruhliNuly(lDP.S18r3s2, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r03", "r03", 0, 0, "s03", ZaokruhliNuly(lDP.S18r3s3, 2))

            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r04", "r04", 0, 0, "s01Od", If(lDP.S18r4Od <> Date.MinValue, lDP.S18r4Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r04", "r04", 0, 0, "s01Do", If(lDP.S18r4Do <> Date.MinValue, lDP.S18r4Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r04", "r04", 0, 0, "s02", ZaokruhliNuly(lDP.S18r4s2, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r04", "r04", 0, 0, "s03", ZaokruhliNuly(lDP.S18r4s3, 2))

            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r05", "r05", 0, 0, "s01Od", If(lDP.S18r5Od <> Date.MinValue, lDP.S18r5Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r05", "r05", 0, 0, "s01Do", If(lDP.S18r5Do <> Date.MinValue, lDP.S18r5Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r05", "r05", 0, 0, "s02", ZaokruhliNuly(lDP.S18r5s2, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport/r05", "r05", 0, 0, "s03", ZaokruhliNuly(lDP.S18r5s3, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport", "prilPar30caOdpocetVydavkovSport", 0, 0, "r06", ZaokruhliNuly(lDP.S18r6, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport", "prilPar30caOdpocetVydavkovSport", 0, 0, "r07", ZaokruhliNuly(lDP.S18r7, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30caOdpocetVydavkovSport", "prilPar30caOdpocetVydavkovSport", 0, 0, "r08", ZaokruhliNuly(lDP.S18r8, 2))

        End If

        ' The par. 30e investment annex is written from 2022 on. It has ten rows, each with a date
        ' range and three amounts s02 to s04 from S16 fields, followed by r11 and r12, which go
        ' through Zaokruhli rather than ZaokruhliNuly.
        If lDP.DatumPriznaniaOd.Year >= 2022 Then
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r01", "r01", 0, 0, "s01Od", If(lDP.S16datumr01s01Od <> Date.MinValue, lDP.S16datumr01s01Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r01", "r01", 0, 0, "s01Do", If(lDP.S16datumr01s01Do <> Date.MinValue, lDP.S16datumr01s01Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r01", "r01", 0, 0, "s02", ZaokruhliNuly(lDP.S16r01s02, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r01", "r01", 0, 0, "s03", ZaokruhliNuly(lDP.S16r01s03, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r01", "r01", 0, 0, "s04", ZaokruhliNuly(lDP.S16r01s04, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r02", "r02", 0, 0, "s01Od", If(lDP.S16datumr02s01Od <> Date.MinValue, lDP.S16datumr02s01Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r02", "r02", 0, 0, "s01Do", If(lDP.S16datumr02s01Do <> Date.MinValue, lDP.S16datumr02s01Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r02", "r02", 0, 0, "s02", ZaokruhliNuly(lDP.S16r02s02, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r02", "r02", 0, 0, "s03", ZaokruhliNuly(lDP.S16r02s03, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r02", "r02", 0, 0, "s04", ZaokruhliNuly(lDP.S16r02s04, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r03", "r03", 0, 0, "s01Od", If(lDP.S16datumr03s01Od <> Date.MinValue, lDP.S16datumr03s01Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r03", "r03", 0, 0, "s01Do", If(lDP.S16datumr03s01Do <> Date.MinValue, lDP.S16datumr03s01Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r03", "r03", 0, 0, "s02", ZaokruhliNuly(lDP.S16r03s02, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r03", "r03", 0, 0, "s03", ZaokruhliNuly(lDP.S16r03s03, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r03", "r03", 0, 0, "s04", ZaokruhliNuly(lDP.S16r03s04, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r04", "r04", 0, 0, "s01Od", If(lDP.S16datumr04s01Od <> Date.MinValue, lDP.S16datumr04s01Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r04", "r04", 0, 0, "s01Do", If(lDP.S16datumr04s01Do <> Date.MinValue, lDP.S16datumr04s01Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r04", "r04", 0, 0, "s02", ZaokruhliNuly(lDP.S16r04s02, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r04", "r04", 0, 0, "s03", ZaokruhliNuly(lDP.S16r04s03, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r04", "r04", 0, 0, "s04", ZaokruhliNuly(lDP.S16r04s04, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r05", "r05", 0, 0, "s01Od", If(lDP.S16datumr05s01Od <> Date.MinValue, lDP.S16datumr05s01Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r05", "r05", 0, 0, "s01Do", If(lDP.S16datumr05s01Do <> Date.MinValue, lDP.S16datumr05s01Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r05", "r05", 0, 0, "s02", ZaokruhliNuly(lDP.S16r05s02, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r05", "r05", 0, 0, "s03", ZaokruhliNuly(lDP.S16r05s03, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r05", "r05", 0, 0, "s04", ZaokruhliNuly(lDP.S16r05s04, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r06", "r06", 0, 0, "s01Od", If(lDP.S16datumr06s01Od <> Date.MinValue, lDP.S16datumr06s01Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r06", "r06", 0, 0, "s01Do", If(lDP.S16datumr06s01Do <> Date.MinValue, lDP.S16datumr06s01Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r06", "r06", 0, 0, "s02", ZaokruhliNuly(lDP.S16r06s02, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r06", "r06", 0, 0, "s03", ZaokruhliNuly(lDP.S16r06s03, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r06", "r06", 0, 0, "s04", ZaokruhliNuly(lDP.S16r06s04, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r07", "r07", 0, 0, "s01Od", If(lDP.S16datumr07s01Od <> Date.MinValue, lDP.S16datumr07s01Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r07", "r07", 0, 0, "s01Do", If(lDP.S16datumr07s01Do <> Date.MinValue, lDP.S16datumr07s01Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r07", "r07", 0, 0, "s02", ZaokruhliNuly(lDP.S16r07s02, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r07", "r07", 0, 0, "s03", ZaokruhliNuly(lDP.S16r07s03, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r07", "r07", 0, 0, "s04", ZaokruhliNuly(lDP.S16r07s04, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r08", "r08", 0, 0, "s01Od", If(lDP.S16datumr08s01Od <> Date.MinValue, lDP.S16datumr08s01Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r08", "r08", 0, 0, "s01Do", If(lDP.S16datumr08s01Do <> Date.MinValue, lDP.S16datumr08s01Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r08", "r08", 0, 0, "s02", ZaokruhliNuly(lDP.S16r08s02, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r08", "r08", 0, 0, "s03", ZaokruhliNuly(lDP.S16r08s03, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r08", "r08", 0, 0, "s04", ZaokruhliNuly(lDP.S16r08s04, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r09", "r09", 0, 0, "s01Od", If(lDP.S16datumr09s01Od <> Date.MinValue, lDP.S16datumr09s01Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r09", "r09", 0, 0, "s01Do", If(lDP.S16datumr09s01Do <> Date.MinValue, lDP.S16datumr09s01Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r09", "r09", 0, 0, "s02", ZaokruhliNuly(lDP.S16r09s02, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r09", "r09", 0, 0, "s03", ZaokruhliNuly(lDP.S16r09s03, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r09", "r09", 0, 0, "s04", ZaokruhliNuly(lDP.S16r09s04, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r10", "r10", 0, 0, "s01Od", If(lDP.S16datumr10s01Od <> Date.MinValue, lDP.S16datumr10s01Od.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r10", "r10", 0, 0, "s01Do", If(lDP.S16datumr10s01Do <> Date.MinValue, lDP.S16datumr10s01Do.ToString("dd.MM.yyyy"), ""))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r10", "r10", 0, 0, "s02", ZaokruhliNuly(lDP.S16r10s02, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r10", "r10", 0, 0, "s03", ZaokruhliNuly(lDP.S16r10s03, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie/r10", "r10", 0, 0, "s04", ZaokruhliNuly(lDP.S16r10s04, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie", "prilPar30eVydavkyInvesticie", 0, 0, "r11", Zaokruhli(lDP.S16r11, 2))
            lXml.SetElementValueByParentPath("//telo/prilPar30eVydavkyInvesticie", "prilPar30eVydavkyInvesticie", 0, 0, "r12", Zaokruhli(lDP.S16r12, 2))
        End If

        ' Up to three recipients fill priloha, using indices 0, 1 and 2 for both the prijimatel
        ' node and its nested obchodneMeno. A sequence number of 0 and a sum of 0 are written as
        ' empty strings. Otherwise the number is padded to three digits (4 becomes 004) and the
        ' sum goes through Zaokruhli.
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 0, 0, "poradoveCislo", If(lDP.S16prijimatel1poradie <> 0, lDP.S16prijimatel1poradie.ToString("000"), ""))
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 0, 0, "suma", If(lDP.S16prijimatel1Suma <> 0, Zaokruhli(lDP.S16prijimatel1Suma, 2), ""))
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 0, 0, "ico", lDP.S16prijimatel1ico)
        ' For the first recipient, ico and name are written every year, but pravnaForma and the
        ' address only for a period starting in 2020.
        If lDP.DatumPriznaniaOd.Year = 2020 Then
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 0, 0, "pravnaForma", lDP.S16prijimatel1forma)
        End If
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel/obchodneMeno", "obchodneMeno", 0, 0, "riadok", lDP.S16prijimatel1meno)
        If lDP.DatumPriznaniaOd.Year = 2020 Then
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 0, 0, "ulica", lDP.S16prijimatel1ulica)
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 0, 0, "cislo", lDP.S16prijimatel1cislo)
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 0, 0, "psc", If(Not lDP.S16prijimatel1psc.IsEmpty(), ChrTran(lDP.S16prijimatel1psc.Trim, " ", ""), ""))
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 0, 0, "obec", lDP.S16prijimatel1obec)
        End If

        ' The second recipient repeats the first with index 1 on every call, including the nested
        ' obchodneMeno path. Leaving any of these calls at 0 would send its value to the same
        ' index as the first recipient.
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 1, 0, "poradoveCislo", If(lDP.S16prijimatel2poradie <> 0, lDP.S16prijimatel2poradie.ToString("000"), ""))
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 1, 0, "suma", If(lDP.S16prijimatel2Suma <> 0, Zaokruhli(lDP.S16prijimatel2Suma, 2), ""))
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 1, 0, "ico", lDP.S16prijimatel2ico)
        If lDP.DatumPriznaniaOd.Year = 2020 Then
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 1, 0, "pravnaForma", lDP.S16prijimatel2forma)
        End If
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel/obchodneMeno", "obchodneMeno", 1, 0, "riadok", lDP.S16prijimatel2meno)
        If lDP.DatumPriznaniaOd.Year = 2020 Then
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 1, 0, "ulica", lDP.S16prijimatel2ulica)
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 1, 0, "cislo", lDP.S16prijimatel2cislo)
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 1, 0, "psc", If(Not lDP.S16prijimatel2psc.IsEmpty(), ChrTran(lDP.S16prijimatel2psc.Trim, " ", ""), ""))
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 1, 0, "obec", lDP.S16prijimatel2obec)
        End If

        ' The third recipient uses index 2 in the same way, with the same empty-string rule for a
        ' zero sequence number or sum.
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 2, 0, "poradoveCislo", If(lDP.S16prijimatel3poradie <> 0, lDP.S16prijimatel3poradie.ToString("000"), ""))
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 2, 0, "suma", If(lDP.S16prijimatel3Suma <> 0, Zaokruhli(lDP.S16prijimatel3Suma, 2), ""))
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 2, 0, "ico", lDP.S16prijimatel3ico)
        If lDP.DatumPriznaniaOd.Year = 2020 Then
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 2, 0, "pravnaForma", lDP.S16prijimatel3forma)
        End If
        lXml.SetElementValueByParentPath("//telo/priloha/prijimatel/obchodneMeno", "obchodneMeno", 2, 0, "riadok", lDP.S16prijimatel3meno)
        If lDP.DatumPriznaniaOd.Year = 2020 Then
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 2, 0, "ulica", lDP.S16prijimatel3ulica)
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 2, 0, "cislo", lDP.S16prijimatel3cislo)
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 2, 0, "psc", If(Not lDP.S16prijimatel3psc.IsEmpty(), ChrTran(lDP.S16prijimatel3psc.Trim, " ", ""), ""))
            lXml.SetElementValueByParentPath("//telo/priloha/prijimatel", "prijimatel", 2, 0, "obec", lDP.S16prijimatel3obec)

        End If
#End Region

        ' SaveXML takes no arguments, so the path built below is not passed to it. The document is
        ' saved before VyslednaCielovaCesta is assigned.
        lXml.SaveXML()

        ' The target path starts from CestaNaUlozenieXML on lDP. VB string comparison treats
        ' Nothing as equal to String.Empty, so both an empty and an unset path fall to the Else
        ' branch.
        VyslednaCielovaCesta = lDP.CestaNaUlozenieXML
        ' druhypriesvihky stays String.Empty throughout, so every name built below has the form
        ' DPPO_<year>.xml.
        Dim druhypriesvihky As String = String.Empty

        If VyslednaCielovaCesta <> String.Empty Then
            ' A backslash, DPPO_ and the year are appended to the folder: a folder Export with a
            ' 2023 period gives Export\DPPO_2023.xml. Nothing trims the folder first, so one that
            ' already ends in a backslash gives a doubled separator.
            If lDP.DatumPriznaniaOd.Year = 2020 Then
                VyslednaCielovaCesta = VyslednaCielovaCesta + "\DPPO_" + 2020.ToString + druhypriesvihky + ".xml"
            ElseIf lDP.DatumPriznaniaOd.Year = 2021 Then
                VyslednaCielovaCesta = VyslednaCielovaCesta + "\DPPO_" + 2021.ToString + druhypriesvihky + ".xml"
            ElseIf lDP.DatumPriznaniaOd.Year = 2022 Then
                VyslednaCielovaCesta = VyslednaCielovaCesta + "\DPPO_" + 2022.ToString + druhypriesvihky + ".xml"
            ElseIf lDP.DatumPriznaniaOd.Year = 2023 Then
                VyslednaCielovaCesta = VyslednaCielovaCesta + "\DPPO_" + 2023.ToString + druhypriesvihky + ".xml"
            ElseIf lDP.DatumPriznaniaOd.Year = 2024 Then
                VyslednaCielovaCesta = VyslednaCielovaCesta + "\DPPO_" + 2024.ToString + druhypriesvihky + ".xml"

            ElseIf lDP.DatumPriznaniaOd.Year = 2025 Then
                VyslednaCielovaCesta = VyslednaCielovaCesta + "\DPPO_" + 2025.ToString + druhypriesvihky + ".xml"

            Else
                ' Any year outside 2020 to 2025, earlier or later, is named with 2025, so a 2026
                ' period is saved as DPPO_2025.xml.
                VyslednaCielovaCesta = VyslednaCielovaCesta + "\DPPO_" + 2025.ToString + druhypriesvihky + ".xml"
            End If
        Else
            ' The fallback folder comes from du. AndAlso stops before CestaNaUlozenieDanPrehl is
            ' read when du is Nothing. File names here follow the same year rule as above,
            ' including 2025 for any year outside 2020 to 2025.
            If Not (du Is Nothing) AndAlso du.CestaNaUlozenieDanPrehl <> String.Empty Then
                If lDP.DatumPriznaniaOd.Year = 2020 Then
                    VyslednaCielovaCesta = du.CestaNaUlozenieDanPrehl + "\DPPO_" + 2020.ToString + druhypriesvihky + ".xml"
                ElseIf lDP.DatumPriznaniaOd.Year = 2021 Then
                    VyslednaCielovaCesta = du.CestaNaUlozenieDanPrehl + "\DPPO_" + 2021.ToString + druhypriesvihky + ".xml"
                ElseIf lDP.DatumPriznaniaOd.Year = 2022 Then
                    VyslednaCielovaCesta = du.CestaNaUlozenieDanPrehl + "\DPPO_" + 2022.ToString + druhypriesvihky + ".xml"
                ElseIf lDP.DatumPriznaniaOd.Year = 2023 Then
                    VyslednaCielovaCesta = du.CestaNaUlozenieDanPrehl + "\DPPO_" + 2023.ToString + druhypriesvihky + ".xml"
                ElseIf lDP.DatumPriznaniaOd.Year = 2024 Then
                    VyslednaCielovaCesta = du.CestaNaUlozenieDanPrehl + "\DPPO_" + 2024.ToString + druhypriesvihky + ".xml"
                ElseIf lDP.DatumPriznaniaOd.Year = 2025 Then
                    VyslednaCielovaCesta = du.CestaNaUlozenieDanPrehl + "\DPPO_" + 2025.ToString + druhypriesvihky + ".xml"
                Else
                    VyslednaCielovaCesta = du.CestaNaUlozenieDanPrehl + "\DPPO_" + 2025.ToString + druhypriesvihky + ".xml"
                End If
            Else
                ' With neither folder available, VyslednaCielovaCesta holds the literal
                ' NeexistujeAdresar rather than a path ending in .xml.
                VyslednaCielovaCesta = "NeexistujeAdresar"
            End If
        End If


    End Sub

#End Region

    End Class

End Namespace

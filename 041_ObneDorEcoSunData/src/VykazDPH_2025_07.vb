''' <summary>
''' Defines the VAT return layout that applies from 1 July 2025, as a subclass of VykazDPH that
''' supplies the header data and the full list of return rows. The constructor fixes the layout code
''' and version. VytvorVykazDPH calls the base routine, overwrites the header fields on Vykaz,
''' builds every row through VytvorRiadky, and then calls VytvorSucty and ZapisData. Each row is
''' created with VytvorRiadokDPH and fed from document-type codes (filtered by part, rate, level and
''' flags) or from other rows by row code. Rows 017 and 032 to 035 come only from other rows.
''' </summary>
Public Class VykazDPH_2025_07
    Inherits VykazDPH

    ''' <summary>
    ''' VB requires the explicit MyBase.New call to be the first statement, so the application data
    ''' reaches the base class before any field of this layout is touched.
    ''' </summary>
    Sub New(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
        ' Kod and Verzia are assigned after the base constructor, so they replace any values it
        ' set. Both describe version 4, the "v4" suffix in the text and the number 4, so a new
        ' version of the form needs both changed together.
        Kod = "2025/07 v4"
        Verzia = 4
    End Sub

    ''' <summary>
    ''' Builds the complete layout in a fixed order: base setup, header fields, rows, then
    ''' VytvorSucty and ZapisData. ZapisData is the last statement, so all rows already exist on
    ''' Vykaz when it is called.
    ''' </summary>
    Public Overrides Sub VytvorVykazDPH()
        ' The base routine runs first. The assignments below then overwrite any header values it
        ' left in Vykaz, so these are the values this layout ends up with.
        MyBase.VytvorVykazDPH()

        ' Description and start date identify this layout. Date(2025, 7, 1) takes year, month and
        ' day, so PlatnostOd is 1 July 2025 at midnight.
        Vykaz.Popis = "Výkaz DPH platný od 1.7.2025"
        Vykaz.PlatnostOd = New Date(2025, 7, 1)
        ' RiadokDP, RiadokNO and RiadokONOPO hold row codes, not amounts. "032", "033" and "034"
        ' are the codes of the own tax liability, excess deduction and offset rows created at the
        ' end of VytvorRiadky. Renumbering those rows therefore requires changing these strings as
        ' well.
        Vykaz.RiadokDP = "032"
        Vykaz.RiadokNO = "033"
        Vykaz.RiadokONOPO = "034"
        Vykaz.TypVykazu = eTypDphVykaz.DPHVyk2025
        ' Rows are created here, after the header and before VytvorSucty and ZapisData, so the
        ' full row list exists by the time those two are called.
        VytvorRiadky()
        VytvorSucty()
        ZapisData()
    End Sub

    Protected Sub VytvorSucty()

    End Sub

    ''' <summary>
    ''' Registers every row of the return in form order. VytvorRiadokDPH takes a code, a printed
    ''' description, a sign rule, a flag, the form path and a group. The detail calls that follow
    ''' attach sources to the row it just returned. A source is either a document-type code filtered
    ''' by part (base or tax), function (plus or minus), rate type, three flags and level, or
    ''' another row's code via VytvorDetailRiadkuDPHRiadkom.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()
        ' Holds only the row created most recently. Each assignment replaces it, so a detail call
        ' must stay directly below the row it belongs to; moving it down past the next
        ' VytvorRiadokDPH attaches it to the wrong row.
        Dim lRiadokDPH As tDphDefiniciaVykazRiadok

        ' Rows 001 to 004 and their a-variants take the same four document types: VT03, VT04, VT05
        ' and ZR01. Each base row uses eDphCast.Základ and its paired tax row uses eDphCast.DPH
        ' with the identical rate and level. The form path follows the code with the leading zero
        ' dropped, so 001 becomes //telo|r01 and 001a becomes //telo|r01a.
        lRiadokDPH = VytvorRiadokDPH("001", "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, základ zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r01", eSkupinaVykazuDPH.r01020304)
        ' After part and function come the rate type, three Boolean flags and the level. All three
        ' flags are False on these ordinary VT and ZR01 lines.
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "ZR01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)

        ' Tax counterpart of 001: the same four document types and filters, with only the part
        ' switched to DPH. Example: a VT03 line at reduced rate, first level, with base 200 and
        ' tax 10 adds 200 to row 001 and 10 to row 002.
        lRiadokDPH = VytvorRiadokDPH("002", "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, čiastka zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r02", eSkupinaVykazuDPH.r01020304)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "ZR01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)

        ' The a-variants carry the second level of the reduced rate. The document types are those
        ' of 001 with eDphUroven.Druhá, so each reduced-rate amount goes to 001 or 001a according
        ' to its level.
        lRiadokDPH = VytvorRiadokDPH("001a", "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, základ zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r01a", eSkupinaVykazuDPH.r01020304)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "ZR01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("002a", "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, čiastka zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r02a", eSkupinaVykazuDPH.r01020304)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "ZR01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)

        ' Rows 003 and 004 use eDphTyp.Základná with eDphUroven.Prvá. Throughout this method the
        ' basic rate and the zero rate are only ever paired with the first level; only the reduced
        ' rate is split into Prvá and Druhá.
        lRiadokDPH = VytvorRiadokDPH("003", "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, základ základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r03", eSkupinaVykazuDPH.r01020304)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "ZR01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)

        ' Tax counterpart of 003 over the same VT03, VT04, VT05 and ZR01 lines.
        lRiadokDPH = VytvorRiadokDPH("004", "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r04", eSkupinaVykazuDPH.r01020304)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "ZR01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)


        ' Rows 005 to 008 and their a-variants take PEU001 only, in group r05060708. The third
        ' flag is True here, unlike the VT lines of rows 001 to 004. The same True setting is kept
        ' for PEU001 in the correction rows 024 and 025.
        lRiadokDPH = VytvorRiadokDPH("005", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, základ zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r05", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)

        ' Tax part of the same PEU001 filter that row 005 uses at reduced rate, first level.
        lRiadokDPH = VytvorRiadokDPH("006", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, čiastka zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r06", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)

        ' 005a and 006a repeat the PEU001 filter at the second reduced level, following the
        ' 001a/002a pattern.
        lRiadokDPH = VytvorRiadokDPH("005a", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, základ zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r05a", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("006a", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, čiastka zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r06a", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Druhá)

        ' 007 and 008 take PEU001 at the basic rate, base and tax respectively.
        lRiadokDPH = VytvorRiadokDPH("007", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, základ základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r07", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("008", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r08", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)


        ' Rows 009 to 010b each combine TSP01 and SLP01. Here the a-suffix means second reduced
        ' level and the b-suffix means basic rate, so 009, 009a and 009b split the same base three
        ' ways. Example: TSP01 base 300 at reduced first level and SLP01 base 50 at basic rate
        ' give 009 = 300, 009a = 0 and 009b = 50.
        lRiadokDPH = VytvorRiadokDPH("009", "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2,3 a 9 až 12 zákona, základ zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r09", eSkupinaVykazuDPH.v21_r0910)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("010", "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2,3 a 9 až 12 zákona, čiastka zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r10", eSkupinaVykazuDPH.v21_r0910)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("009a", "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2,3 a 9 až 12 zákona, základ zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r09a", eSkupinaVykazuDPH.v21_r0910)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("010a", "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2,3 a 9 až 12 zákona, čiastka zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r10a", eSkupinaVykazuDPH.v21_r0910)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("009b", "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2,3 a 9 až 12 zákona, základ základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r09b", eSkupinaVykazuDPH.v21_r0910)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("010b", "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2,3 a 9 až 12 zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r10b", eSkupinaVykazuDPH.v21_r0910)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)


        ' Rows 011 to 012b hold TDO01 in the same a/b layout as 009 to 010b. They share group
        ' V21_r1112 with the D03 rows 011c to 012e that follow, so one group value covers two
        ' document types.
        lRiadokDPH = VytvorRiadokDPH("011", "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, základ zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r11", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("012", "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, čiastka zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r12", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("011a", "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, základ zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r11a", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("012a", "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, čiastka zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r12a", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("011b", "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, základ základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r11b", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("012b", "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r12b", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)


        ' Rows 011c to 012e take D03 only. Suffixes c and d are the reduced rate at first and
        ' second level and e is the basic rate, each as a base row and a tax row.
        lRiadokDPH = VytvorRiadokDPH("011c", "Dovoz tovaru do tuzemska, pri ktorom sa uhrádza daň podľa §84a ods.3 zákona, základ zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r11c", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("012c", "Dovoz tovaru do tuzemska, pri ktorom sa uhrádza daň podľa §84a ods.3 zákona, čiastka zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r12c", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("011d", "Dovoz tovaru do tuzemska, pri ktorom sa uhrádza daň podľa §84a ods.3 zákona, základ zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r11d", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("012d", "Dovoz tovaru do tuzemska, pri ktorom sa uhrádza daň podľa §84a ods.3 zákona, čiastka zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r12d", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("011e", "Dovoz tovaru do tuzemska, pri ktorom sa uhrádza daň podľa §84a ods.3 zákona, základ základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r11e", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("012e", "Dovoz tovaru do tuzemska, pri ktorom sa uhrádza daň podľa §84a ods.3 zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r12e", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)


        ' Row 013 totals exempt supplies. It pulls the base part of rows 014 and 015 by code,
        ' although those rows are created only after it, and adds its own zero-rate sources.
        ' Example: 014 = 1,000, 015 = 200 and VEU04 plus VT01 lines totalling 300 give 013 =
        ' 1,500.
        lRiadokDPH = VytvorRiadokDPH("013", "Dodanie tovarov a služieb s oslobodením od dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r13", eSkupinaVykazuDPH.v21_r13)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "014", eDphCast.Základ, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "015", eDphCast.Základ, eFunkcia.Plus)
        ' Every zero-rate source from here to D05 appears as a pair of lines that differ only in
        ' the first flag, False then True, so both variants feed the row. A new source follows the
        ' same pairing.
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU09", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU09", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VZ01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VZ01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VZ02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VZ02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VZ04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VZ04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)

        ' Row 014 is the part of 013 for VEU02 and VEU03, again with both first-flag variants.
        ' Because 013 already includes 014 by code, these sources are not listed directly under
        ' 013, which would count them twice.
        lRiadokDPH = VytvorRiadokDPH("014", "z toho podľa §43 ods.1 a 4 zákona", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r14", eSkupinaVykazuDPH.v21_r14)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)

        ' Row 015 collects VEU05, VTS01 to VTS03 and VT06 in both variants. These sources reach
        ' 013 only through the 015 reference.
        lRiadokDPH = VytvorRiadokDPH("015", "z toho podľa §46,47 a §48 ods.8 zákona", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r15", eSkupinaVykazuDPH.v21_r15)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VEU05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VTS01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VTS01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VTS02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VTS02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VTS03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VTS03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)

        ' Row 016 gets no detail lines in this method, yet row 017 adds its tax part. Whatever
        ' value it carries therefore passes into the tax total.
        lRiadokDPH = VytvorRiadokDPH("016", "Daň podľa §48ca ods.2, §48d ods.15 a §48e ods.3,6 a 8 zákona", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r16", eSkupinaVykazuDPH.v21_r16)

        ' Row 017 is the total output tax. It sums the tax part of every tax row from 002 through
        ' 012e, in all rate and level variants, plus 016; base rows are left out. Example: 002 =
        ' 10, 002a = 5, 004 = 46 and all other listed rows 0 give 017 = 61. A new tax row above
        ' has to be listed here to reach the total.
        lRiadokDPH = VytvorRiadokDPH("017", "Daň celkom ", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r17", eSkupinaVykazuDPH.Žiadny)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "002", eDphCast.DPH, eFunkcia.Plus)
        ' Every reference here uses eFunkcia.Plus, so their order does not change the sum.
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "002a", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "004", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "006", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "006a", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "008", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "010", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "010a", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "010b", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "012", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "012a", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "012b", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "012c", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "012d", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "012e", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "016", eDphCast.DPH, eFunkcia.Plus)

        ' Row 018 is the reduced first-level input tax. It takes seven document types by tax part,
        ' plus rows 020, 022 and 023a by code before those rows are created below, plus PT03. Rows
        ' 020, 022 and 023a are breakdown rows, so their sources PT02, D02 and D04 reach 018 only
        ' through them.
        lRiadokDPH = VytvorRiadokDPH("018", "Odpočítanie dane celkom podľa §49 až 52 a §54 až 54d zákona, čiastka zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r18", eSkupinaVykazuDPH.v21_r1819)
        VytvorDetailRiadkuDPH(lRiadokDPH, "DO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "UDIM", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU06", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PSL02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PTK02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        ' These three references are the first-level reduced breakdown rows. 018a and 019 use the
        ' a/b and basic-rate counterparts in the same positions.
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "020", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "022", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "023a", eDphCast.DPH, eFunkcia.Plus)
        ' PT03 is added directly rather than through a breakdown row. It appears in 018, 018a and
        ' 019, each time with that row's rate and level.
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)


        ' 018a mirrors 018 line for line with eDphUroven.Druhá and the breakdown rows 020a, 022a
        ' and 023b.
        lRiadokDPH = VytvorRiadokDPH("018a", "Odpočítanie dane celkom podľa §49 až 52 a §54 až 54d zákona, čiastka zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r18a", eSkupinaVykazuDPH.v21_r1819)
        VytvorDetailRiadkuDPH(lRiadokDPH, "DO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "UDIM", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU06", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PSL02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PTK02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "020a", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "022a", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "023b", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)

        ' 019 mirrors 018 for the basic rate and takes 021, 023 and 023c. Together, 018, 018a and
        ' 019 form the deduction total that 032 subtracts and 033 adds.
        lRiadokDPH = VytvorRiadokDPH("019", "Odpočítanie dane celkom podľa §49 až 52 a §54 až 54d zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r19", eSkupinaVykazuDPH.v21_r1819)
        VytvorDetailRiadkuDPH(lRiadokDPH, "DO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "UDIM", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU06", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PSL02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PTK02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "021", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "023", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "023c", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)

        ' Rows 020 to 021 each take PT02 for one rate and level and feed 018, 018a or 019.
        ' Example: PT02 tax of 40 at reduced rate, first level, shows as 40 in 020 and raises 018
        ' by 40.
        lRiadokDPH = VytvorRiadokDPH("020", "z toho podľa §51 ods. 1 písm. a) zákona, čiastka zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r20", eSkupinaVykazuDPH.v21_r2021)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("020a", "z toho podľa §51 ods. 1 písm. a) zákona, čiastka zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r20a", eSkupinaVykazuDPH.v21_r2021)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("021", "z toho podľa §51 ods. 1 písm. a) zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r21", eSkupinaVykazuDPH.v21_r2021)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)

        ' Rows 022 to 023 take D02 in the same three rate/level combinations and feed 018, 018a
        ' and 019 in the same way.
        lRiadokDPH = VytvorRiadokDPH("022", "z toho podľa §51 ods. 1 písm. d) zákona, daň zaplatená colnému úradu, čiastka zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r22", eSkupinaVykazuDPH.v21_r2223)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("022a", "z toho podľa §51 ods. 1 písm. d) zákona, daň zaplatená colnému úradu , čiastka zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r22a", eSkupinaVykazuDPH.v21_r2223)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("023", "z toho podľa §51 ods. 1 písm. d) zákona, daň zaplatená colnému úradu, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r23", eSkupinaVykazuDPH.v21_r2223)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)


        ' Rows 023a to 023c take D04 for the three rate/level combinations and feed 018, 018a and
        ' 019 respectively, alongside the D02 rows in group v21_r2223.
        lRiadokDPH = VytvorRiadokDPH("023a", "z toho podľa §51 ods. 1 písm. d) zákona, daň uplatnená podľa §84a ods.3, čiastka zníženej dane 1.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r23a", eSkupinaVykazuDPH.v21_r2223)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)

        lRiadokDPH = VytvorRiadokDPH("023b", "z toho podľa §51 ods. 1 písm. d) zákona,  daň uplatnená podľa §84a ods.3 , čiastka zníženej dane 2.úroveň", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r23b", eSkupinaVykazuDPH.v21_r2223)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("023c", "z toho podľa §51 ods. 1 písm. d) zákona,  daň uplatnená podľa §84a ods.3 , čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r23c", eSkupinaVykazuDPH.v21_r2223)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)

        ' Row 024 is the base correction total. It has one line per source, rate and level
        ' combination, 24 lines in all, each with the first flag True, whereas the ordinary lines
        ' in rows 001 to 012e have False. Row 024 itself is not referenced by 032 or 033.
        lRiadokDPH = VytvorRiadokDPH("024", "Rozdiel v základe dane po oprave podľa §25ods.1až3, §65ods.10a11 zákona (+/-), základ dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r24", eSkupinaVykazuDPH.v21_r2425)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        ' From here the third flag is True, matching the ordinary PEU001, SLP01, TDO01, TSP01 and
        ' D03 lines in rows 005 to 012e.
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)

        ' Row 025 is the tax part of the same 24 combinations as 024. 032 adds it and 033
        ' subtracts it, so a positive 025 raises 032 and lowers 033 by the same amount.
        lRiadokDPH = VytvorRiadokDPH("025", "Rozdiel v základe dane po oprave podľa §25ods.1až3, §65ods.10a11 zákona (+/-), čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r25", eSkupinaVykazuDPH.v21_r2425)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)

        ' Rows 026 and 027 take VT07 in all three rate/level combinations with the first flag
        ' True. Only 027, the tax part, enters 032 and 033.
        lRiadokDPH = VytvorRiadokDPH("026", "Rozdiel v základe dane a v dani podľa §25a (+/-), základ dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r26", eSkupinaVykazuDPH.v21_r2627)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT07", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT07", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT07", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)

        lRiadokDPH = VytvorRiadokDPH("027", "Rozdiel v základe dane a v dani podľa §25a (+/-), čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r27", eSkupinaVykazuDPH.v21_r2627)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT07", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT07", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VT07", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)

        ' Row 028 lists the input-tax sources behind 018 to 019 (PT02, DO01, UDIM, D02, D04,
        ' PEU02, PEU04, PEU06, PSL02, PTK02) with eFunkcia.Mínus and the first flag True. 032 adds
        ' 028 while it subtracts 018, so both paths lower 032. Example: a True-flag DO01 tax of 50
        ' enters 028 as -50 and reduces 032 by 50, the same direction as 50 in 018.
        lRiadokDPH = VytvorRiadokDPH("028", "Oprava odpočítanej dane podľa §53 a 53a zákona (+/-), čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r28", eSkupinaVykazuDPH.v21_r28)
        ' PT02 corrections are listed here directly. Its ordinary False-flag amounts reach 018 to
        ' 019 only through rows 020 to 021.
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "DO01", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "DO01", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "DO01", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "UDIM", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "UDIM", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "UDIM", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "D04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU06", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU06", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PEU06", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PSL02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PSL02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PSL02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PTK02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PTK02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PTK02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)


        ' Row 029 applies the same minus convention to PT04 in all three rate/level combinations.
        ' It is added in 032 and subtracted in 033 like 028.
        lRiadokDPH = VytvorRiadokDPH("029", "Oprava odpočítanej dane podľa §53b zákona (+/-), čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r29", eSkupinaVykazuDPH.v21_r29)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "PT04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)


        ' Row 030 takes DO02 tax in all three rate/level combinations with the first flag False.
        ' 032 subtracts it and 033 adds it, like the deduction rows 018 to 019.
        lRiadokDPH = VytvorRiadokDPH("030", "Odpočítanie dane pri registrácii platiteľa podľa §55 zákona, čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r30", eSkupinaVykazuDPH.v21_r30)
        VytvorDetailRiadkuDPH(lRiadokDPH, "DO02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "DO02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Druhá)
        VytvorDetailRiadkuDPH(lRiadokDPH, "DO02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)

        ' Row 031 takes VDC with the base part at zero rate. 032 subtracts it and 033 adds it by
        ' row code.
        lRiadokDPH = VytvorRiadokDPH("031", "Vrátenie dane cestujúcim pri vývoze tovaru podľa §60 zákona, čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r31", eSkupinaVykazuDPH.v21_r31)
        VytvorDetailRiadkuDPH(lRiadokDPH, "VDC", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)

        ' Row 032 computes 017 - 018 - 018a - 019 + 025 + 027 + 028 + 029 - 030 - 031. Unlike all
        ' rows above, it uses AkJeKladné as its sign rule. Example: 017 = 500, 018 = 300, 019 =
        ' 400 and the rest 0 give a raw sum of -200.
        lRiadokDPH = VytvorRiadokDPH("032", "Vlastná daňová povinnosť", eUplatnitPodlaZnamienka.AkJeKladné, False, "//telo|r32", eSkupinaVykazuDPH.Žiadny)
        ' Every reference takes the tax part. The base rows 024 and 026 are not referenced, only
        ' their tax counterparts 025 and 027.
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "017", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "018", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "018a", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "019", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "025", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "027", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "028", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "029", eDphCast.DPH, eFunkcia.Plus)
        ' 030 and 031 are subtracted like the deductions. 028 and 029 are added because their own
        ' lines already carry the minus.
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "030", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "031", eDphCast.DPH, eFunkcia.Mínus)


        ' Row 033 lists the same ten rows as 032 with every sign reversed, so its raw sum is
        ' always the negative of 032's; in the example above it is +200. Both rows use AkJeKladné,
        ' and RiadokDP and RiadokNO in the header name these two rows.
        lRiadokDPH = VytvorRiadokDPH("033", "Nadmerný odpočet", eUplatnitPodlaZnamienka.AkJeKladné, False, "//telo|r33", eSkupinaVykazuDPH.Žiadny)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "017", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "018", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "018a", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "019", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "025", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "027", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "028", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "029", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "030", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "031", eDphCast.DPH, eFunkcia.Plus)


        ' Row 034 is the only row created with the fourth argument True. It is also the only row
        ' filled through VytvorDetailRiadkuDPHRiadkomNO, and it is the row RiadokONOPO names.
        lRiadokDPH = VytvorRiadokDPH("034", "Nadmerný odpočet odpočítaný od vlastnej daňovej povinnosti podľa §79 zákona", eUplatnitPodlaZnamienka.Vždy, True, "//telo|r34", eSkupinaVykazuDPH.Žiadny)
        ' Row 033 is passed with eFunkcia.Plus and a True flag, and row 032 is named as a further
        ' argument. The row gets no other source.
        VytvorDetailRiadkuDPHRiadkomNO(lRiadokDPH, "033", eFunkcia.Plus, True, "032")

        ' Row 035 is 032 minus 034. Example: 032 = 800 and 034 = 300 give 035 = 500; with 034 = 0
        ' it equals 032.
        lRiadokDPH = VytvorRiadokDPH("035", "Vlastná daňová povinnosť na úhradu", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r35", eSkupinaVykazuDPH.Žiadny)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "032", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lRiadokDPH, "034", eDphCast.DPH, eFunkcia.Mínus)

        ' Rows 036 and 037 are created with group Žiadny and get no detail lines in this method,
        ' so nothing here computes their values.
        lRiadokDPH = VytvorRiadokDPH("036", "Údaje dodatočného daňového priznania : Rozdiel oproti posledne známej daňovej povinnosti alebo nadmernému odpočtu", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r36", eSkupinaVykazuDPH.Žiadny)

        ' This is the final row. The next statements to run are VytvorSucty and ZapisData in
        ' VytvorVykazDPH.
        lRiadokDPH = VytvorRiadokDPH("037", "Údaje dodatočného daňového priznania : Daň na úhradu (+/-)", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r37", eSkupinaVykazuDPH.Žiadny)

    End Sub


End Class

''' <summary>
''' Defines one VAT report layout. The constructor stamps it with a code and version number.
''' VytvorVykazDPH fills the header of the Vykaz object, builds every report row with its source
''' rules, calls the empty VytvorSucty, and only then calls ZapisData. Each row is created by
''' VytvorRiadokDPH and then gets detail rules through one reused local variable. A detail rule
''' either names a document type code with a part, sign and rate type, or pulls another row by its
''' number. Rows 017 and 032, 033 and 035 come only from other rows, and the header refers to rows
''' 032, 033 and 034 by the same number strings used to create them.
''' </summary>
Public Class VykazDPH_2021_01
    Inherits VykazDPH
#Region " Konštruktory "
    ''' <summary>
    ''' Passes the application data on to the base constructor and then sets this layout's identity.
    ''' Both Kod and Verzia carry version 4, Kod as the suffix " v4", so a change to one should be
    ''' repeated in the other to keep the two identifiers in step.
    ''' </summary>
    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
        Kod = "2021/01 v4"
        Verzia = 4
    End Sub
#End Region
#Region " Vytvorenie výkaz "
#Region " VytvorVykazDPH "
    ''' <summary>
    ''' The order here is fixed: base setup, header fields, rows, sums, then ZapisData. Moving
    ''' ZapisData earlier would call it before the rows built below exist.
    ''' </summary>
    Public Overrides Sub VytvorVykazDPH()
        MyBase.VytvorVykazDPH()

        ' These header values are assigned after the base call, so they replace anything the base
        ' call may already have put into the same fields.
        With Vykaz
            ' Only the start of validity is set as a value. The end date appears only inside this
            ' description text, so nothing in this method limits the layout to that end.
            .Popis = "Výkaz DPH platný od 1.1.2021 (v4) do 30.06.2025"
            .PlatnostOd = #1/1/2021#
            ' These three strings must match row numbers passed to VytvorRiadokDPH below: 032 is
            ' the own tax liability row, 033 the excess deduction row and 034 the row offsetting
            ' the excess deduction. Renumbering one of those rows without updating these leaves
            ' the header pointing at a different or absent row.
            .RiadokDP = "032"
            .RiadokNO = "033"
            .RiadokONOPO = "034"
            .TypVykazu = eTypDphVykaz.DPHVyk2021
        End With

        VytvorRiadky()
        VytvorSucty()

        ZapisData()
    End Sub

    ''' <summary>
    ''' This method has an empty body, so the call in VytvorVykazDPH adds nothing. Every total in
    ''' this layout, such as rows 017 and 032 to 035, is built instead as a row-to-row detail inside
    ''' VytvorRiadky.
    ''' </summary>
    Protected Sub VytvorSucty()
    End Sub

    ''' <summary>
    ''' Creates rows 001 to 037 in ascending order. Each block starts with VytvorRiadokDPH, and its
    ''' result goes into the one reused local variable before detail rules are attached to that row.
    ''' A detail call placed under the wrong block therefore feeds the wrong row. A direct detail
    ''' names a document type code, the part taken (Základ for the base, DPH for the tax), the sign
    ''' (Plus or Mínus), the rate type and a level, which is Prvá in every call here.
    ''' VytvorDetailRiadkuDPHRiadkom instead takes another row's number.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()
        ' "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, základ zníženej dane"
        Dim lDphDefiniciaVykazRiadok As tDphDefiniciaVykazRiadok = VytvorRiadokDPH("001", "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, základ zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r01", eSkupinaVykazuDPH.r01020304)
        ' Rows 001 and 002 pull the same four codes, VT03, VT04, VT05 and ZR01, at the reduced
        ' rate: 001 takes the base part and 002 the tax part. Rows 003 and 004 repeat the pattern
        ' at the standard rate, and all four rows share the group value r01020304.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "ZR01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)

        ' "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, čiastka zníženej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("002", "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, čiastka zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r02", eSkupinaVykazuDPH.r01020304)
        ' Same codes as row 001 but taking the DPH part. For example, amounts recorded under VT03
        ' at the reduced rate with base 100 and tax 10 add 100 to row 001 and 10 to this row.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "ZR01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)

        ' "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, základ základnej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("003", "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, základ základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r03", eSkupinaVykazuDPH.r01020304)
        ' Rows 001 to 004 list identical codes and differ only in part and rate type. Adding a
        ' code to one of them without the other three breaks that symmetry.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "ZR01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)

        ' "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, čiastka základnej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("004", "Dodanie tovaru a služby podľa §8 a 9 zákona a daň podľa §81 zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r04", eSkupinaVykazuDPH.r01020304)
        ' The path string given to each row is "//telo|r" plus the row number without its leading
        ' zero, so row 004 becomes r04 and row 037 becomes r37. This row's tax part is summed into
        ' row 017.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "ZR01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)

        ' "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, základ zníženej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("005", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, základ zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r05", eSkupinaVykazuDPH.r05060708)
        ' Rows 005 to 008 draw on the single code PEU001 and, unlike rows 001 to 004, pass True as
        ' the eighth argument. The same code with that argument also appears in rows 024 and 025,
        ' where the sixth argument is True as well.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, , , True, eDphUroven.Prvá)

        ' "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, čiastka zníženej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("006", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, čiastka zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r06", eSkupinaVykazuDPH.r05060708)
        ' Reduced-rate tax part of PEU001. Together with row 008, this row is added into row 017
        ' alongside rows 002 and 004.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , True, eDphUroven.Prvá)

        ' "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, základ základnej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("007", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, základ základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r07", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, , , True, eDphUroven.Prvá)

        ' "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, čiastka základnej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("008", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r08", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , True, eDphUroven.Prvá)

        ' "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2,3 a 9 až 12 zákona, základ dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("009", "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2,3 a 9 až 12 zákona, základ dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r09", eSkupinaVykazuDPH.v21_r0910)
        ' Rows 009 and 010 put two codes, TSP01 and SLP01, at both rates into one row each, so
        ' reduced and standard amounts are not separated here as they are in rows 001 to 008. Each
        ' pair of calls differs only in the rate type.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, , , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, , , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, , , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, , , True, eDphUroven.Prvá)

        ' "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2,3 a 9 až 12 zákona, čiastka dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("010", "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2,3 a 9 až 12 zákona, čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r10", eSkupinaVykazuDPH.v21_r0910)
        ' Tax part of the same four code and rate combinations as row 009. For example, TSP01 tax
        ' of 20 at the standard rate plus SLP01 tax of 5 at the reduced rate gives this row 25.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , True, eDphUroven.Prvá)

        ' "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, základ dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("011", "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, základ dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r11", eSkupinaVykazuDPH.V21_r1112)
        ' Rows 011 and 012 follow the row 009/010 pattern with the single code TDO01 at both
        ' rates, again with the eighth argument True.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, , , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, , , True, eDphUroven.Prvá)

        ' "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, čiastka dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("012", "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r12", eSkupinaVykazuDPH.V21_r1112)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , True, eDphUroven.Prvá)

        ' "Dodanie tovarov a služieb s oslobodením od dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("013", "Dodanie tovarov a služieb s oslobodením od dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r13", eSkupinaVykazuDPH.v21_r13)
        ' Row 013 combines the base parts of rows 014 and 015 with its own codes. Those rows are
        ' referenced here by number before VytvorRiadokDPH has been called for them further down.
        ' Their codes (VEU02, VEU03, VEU05, VTS01 to VTS04 and VT06) are not listed directly in
        ' this row, so each amount is counted once. Listing one of them here as well would count
        ' it twice.
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "014", eDphCast.Základ, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "015", eDphCast.Základ, eFunkcia.Plus)
        ' From here each zero-rate (Nulová) code is registered twice, once with the sixth argument
        ' omitted and once with it True, and both registrations add into this row. Dropping either
        ' one leaves that variant of the code out.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)

        ' "z toho podľa §43 ods.1 a 4 zákona"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("014", "z toho podľa §43 ods.1 a 4 zákona", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r14", eSkupinaVykazuDPH.v21_r14)
        ' Row 014 uses the same pairing of plain and sixth-argument-True registrations, here for
        ' VEU02 and VEU03. Row 013 picks these amounts up through its reference to 014.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)

        ' "z toho podľa §46,47 a §48 ods.8 zákona"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("015", "z toho podľa §46,47 a §48 ods.8 zákona", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r15", eSkupinaVykazuDPH.v21_r15)
        ' Row 015 lists VEU05, VTS01 to VTS04 and VT06 in the same pairs. Its base total flows
        ' into row 013 the same way as row 014's.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, , , eDphUroven.Prvá)

        ' "Daň podľa §48ca ods.2, §48d ods.15 a §48e ods.3,6 a 8 zákona"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("016", "Daň podľa §48ca ods.2, §48d ods.15 a §48e ods.3,6 a 8 zákona", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r16", eSkupinaVykazuDPH.v21_r16)

        ' "Daň celkom "
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("017", "Daň celkom ", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r17", eSkupinaVykazuDPH.Žiadny)
        ' Row 016 above was created without any detail rule in this method. Row 017 adds only the
        ' tax parts of rows 002, 004, 006, 008, 010, 012 and 016; base rows and rows 013 to 015
        ' are not part of it. For example, 002 = 10, 004 = 40, 006 = 0, 008 = 5, 010 = 25, 012 = 0
        ' and 016 = 0 give 017 = 80.
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "002", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "004", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "006", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "008", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "010", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "012", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "016", eDphCast.DPH, eFunkcia.Plus)

        ' "Odpočítanie dane celkom podľa §49 až 52 a §54 až 54d zákona, čiastka zníženej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("018", "Odpočítanie dane celkom podľa §49 až 52 a §54 až 54d zákona, čiastka zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r18", eSkupinaVykazuDPH.v21_r1819)
        ' Row 018 gathers the reduced-rate tax of seven codes: DO01, UDIM, PEU02, PEU04, PEU06,
        ' PSL02 and PTK02. It also takes rows 020 and 022, which are created later and carry PT02
        ' and D02. Those two codes are not listed directly in 018 or 019, so they enter only
        ' through these references.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "UDIM", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU06", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PSL02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PTK02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        ' The row references come after the seven direct codes. Every term in this row uses Plus,
        ' so their order does not change the total.
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "020", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "022", eDphCast.DPH, eFunkcia.Plus)

        ' "Odpočítanie dane celkom podľa §49 až 52 a §54 až 54d zákona, čiastka základnej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("019", "Odpočítanie dane celkom podľa §49 až 52 a §54 až 54d zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r19", eSkupinaVykazuDPH.v21_r1819)
        ' Standard-rate mirror of row 018, with rows 021 and 023 in place of 020 and 022. The
        ' direct code lists of the two rows match code for code.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "UDIM", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU06", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PSL02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PTK02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "021", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "023", eDphCast.DPH, eFunkcia.Plus)

        ' "z toho podľa §51 ods. 1 písm. a) zákona, čiastka zníženej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("020", "z toho podľa §51 ods. 1 písm. a) zákona, čiastka zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r20", eSkupinaVykazuDPH.v21_r2021)
        ' Rows 020 to 023 each hold one code at one rate. Each is reported as its own row and also
        ' feeds 018 or 019: 020 and 022 carry the reduced rate, 021 and 023 the standard rate.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PT02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)

        ' "z toho podľa §51 ods. 1 písm. a) zákona, čiastka základnej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("021", "z toho podľa §51 ods. 1 písm. a) zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r21", eSkupinaVykazuDPH.v21_r2021)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PT02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)

        ' "z toho podľa §51 ods. 1 písm. d) zákona, čiastka zníženej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("022", "z toho podľa §51 ods. 1 písm. d) zákona, čiastka zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r22", eSkupinaVykazuDPH.v21_r2223)
        ' Same shape as rows 020 and 021, but with code D02 instead of PT02.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "D02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)

        ' "z toho podľa §51 ods. 1 písm. d) zákona, čiastka základnej dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("023", "z toho podľa §51 ods. 1 písm. d) zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r23", eSkupinaVykazuDPH.v21_r2223)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "D02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)

        ' "Rozdiel v základe dane po oprave podľa §25ods.1až3, §65ods.10a11 zákona (+/-), základ dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("024", "Rozdiel v základe dane po oprave podľa §25ods.1až3, §65ods.10a11 zákona (+/-), základ dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r24", eSkupinaVykazuDPH.v21_r2425)
        ' Row 024 lists seven codes at both rates, all with the sixth argument True: VT03, VT04,
        ' VT05, PEU001, SLP01, TDO01 and TSP01. Rows 001 to 012 use these codes without that
        ' argument. ZR01 from rows 001 to 004 is not listed here. PEU001, SLP01, TDO01 and TSP01
        ' keep the eighth argument True that they carry in rows 005 to 012.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)

        ' "Rozdiel v základe dane po oprave podľa §25ods.1až3, §65ods.10a11 zákona (+/-), čiastka dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("025", "Rozdiel v základe dane po oprave podľa §25ods.1až3, §65ods.10a11 zákona (+/-), čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r25", eSkupinaVykazuDPH.v21_r2425)
        ' Tax part of the same fourteen code and rate combinations as row 024. This row, not 024,
        ' is the one that enters rows 032 and 033.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)

        ' "Rozdiel v základe dane a v dani podľa §25a (+/-), základ dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("026", "Rozdiel v základe dane a v dani podľa §25a (+/-), základ dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r26", eSkupinaVykazuDPH.v21_r2627)
        ' Row 026 takes VT07 at both rates with the sixth argument True. VT07 appears in no other
        ' row than 026 and 027.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT07", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT07", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)

        ' "Rozdiel v základe dane a v dani podľa §25a (+/-), čiastka dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("027", "Rozdiel v základe dane a v dani podľa §25a (+/-), čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r27", eSkupinaVykazuDPH.v21_r2627)
        ' Tax part of VT07. It enters row 032 with Plus and row 033 with Mínus.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT07", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT07", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, , , eDphUroven.Prvá)

        ' "Oprava odpočítanej dane podľa §53 a 53a zákona (+/-), čiastka dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("028", "Oprava odpočítanej dane podľa §53 a 53a zákona (+/-), čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r28", eSkupinaVykazuDPH.v21_r28)
        ' Row 028 subtracts the tax part of all nine deduction codes used in rows 018 to 023, each
        ' at both rates with the sixth argument True. The five codes from PEU02 onward also pass
        ' the eighth argument True. For example, PT02 standard-rate amounts of 30 in that variant
        ' make this row -30, and because row 032 adds 028 with Plus, 032's raw sum falls by 30.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PT02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PT02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO01", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO01", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "UDIM", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "UDIM", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "D02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "D02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU06", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU06", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PSL02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PSL02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PTK02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, , True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PTK02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, , True, eDphUroven.Prvá)

        ' "Oprava odpočítanej dane podľa §53b zákona (+/-), čiastka dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("029", "Oprava odpočítanej dane podľa §53b zákona (+/-), čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r29", eSkupinaVykazuDPH.v21_r29)
        ' Row 029 subtracts PT04 tax at both rates in the sixth-argument variant. PT04 appears in
        ' no other row.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PT04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PT04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, , , eDphUroven.Prvá)

        ' "Odpočítanie dane pri registrácii platiteľa podľa §55 zákona, čiastka dane"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("030", "Odpočítanie dane pri registrácii platiteľa podľa §55 zákona, čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r30", eSkupinaVykazuDPH.v21_r30)
        ' Row 030 takes DO02 tax at both rates with Plus and no optional flags. Row 032 then
        ' subtracts this row and row 033 adds it.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, , , , eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, , , , eDphUroven.Prvá)

        ' Vrátenie dane cestujúcim pri vývoze tovaru podľa §60 zákona, čiastka dane
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("031", "Vrátenie dane cestujúcim pri vývoze tovaru podľa §60 zákona, čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r31", eSkupinaVykazuDPH.v21_r31)
        ' Row 031 has the single code VDC at the zero rate. Like row 030, it is subtracted in row
        ' 032 and added in row 033.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VDC", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, , , , eDphUroven.Prvá)

        ' "Vlastná daňová povinnosť"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("032", "Vlastná daňová povinnosť", eUplatnitPodlaZnamienka.AkJeKladné, False, "//telo|r32", eSkupinaVykazuDPH.Žiadny)
        ' Row 032 is built only from other rows' tax parts: 017 - 018 - 019 + 025 + 027 + 028 +
        ' 029 - 030 - 031. For example, 017 = 1000, 018 = 200, 019 = 300 and the rest 0 give a raw
        ' sum of 500. Rows 032 and 033 are the only rows created with AkJeKladné instead of Vždy,
        ' and the header names this row as RiadokDP.
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "017", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "018", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "019", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "025", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "027", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "028", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "029", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "030", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "031", eDphCast.DPH, eFunkcia.Mínus)

        ' "Nadmerný odpočet"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("033", "Nadmerný odpočet", eUplatnitPodlaZnamienka.AkJeKladné, False, "//telo|r33", eSkupinaVykazuDPH.Žiadny)
        ' Row 033 uses the same nine rows as 032 with every sign flipped, so its raw sum is the
        ' negation of 032's: -500 in the example above. Adding or changing a term in one of these
        ' two rows without mirroring it in the other breaks that relationship.
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "017", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "018", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "019", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "025", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "027", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "028", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "029", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "030", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "031", eDphCast.DPH, eFunkcia.Plus)

        ' "Nadmerný odpočet odpočítaný od vlastnej daňovej povinnosti podľa §79 zákona"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("034", "Nadmerný odpočet odpočítaný od vlastnej daňovej povinnosti podľa §79 zákona", eUplatnitPodlaZnamienka.Vždy, True, "//telo|r34", eSkupinaVykazuDPH.Žiadny)
        ' Row 034 is the only row created with True as the fourth argument. Its single detail
        ' comes from VytvorDetailRiadkuDPHRiadkomNO, which receives both 033 and 032, rather than
        ' from a plain row reference. The header names this row as RiadokONOPO.
        VytvorDetailRiadkuDPHRiadkomNO(lDphDefiniciaVykazRiadok, "033", eFunkcia.Plus, True, "032")

        ' Vlastná daňová povinnosť na úhradu
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("035", "Vlastná daňová povinnosť na úhradu", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r35", eSkupinaVykazuDPH.Žiadny)
        ' Row 035 is 032 minus 034. For example, 032 = 500 and 034 = 120 give 035 = 380.
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "032", eDphCast.DPH, eFunkcia.Plus)
        ' Rows 036 and 037, created after this line, get no detail rules in this method. They are
        ' defined only by number, text, path and the group value Žiadny.
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "034", eDphCast.DPH, eFunkcia.Mínus)

        ' Rozdiel oproti posledne známej daňovej povinnosti alebo nadmernému odpočtu (+/-)
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("036", "Údaje dodatočného daňového priznania : Rozdiel oproti posledne známej daňovej povinnosti alebo nadmernému odpočtu", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r36", eSkupinaVykazuDPH.Žiadny)

        ' "Daň na úhradu (+/-)"
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("037", "Údaje dodatočného daňového priznania : Daň na úhradu (+/-)", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r37", eSkupinaVykazuDPH.Žiadny)
    End Sub
#End Region
#End Region
End Class

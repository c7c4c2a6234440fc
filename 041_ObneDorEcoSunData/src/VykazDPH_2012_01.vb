' Builds the definition of the VAT return layout on top of the shared VykazDPH base and fills the
' Vykaz object that the base exposes. VytvorVykazDPH lets the base method run first, then sets the
' description, validity range, the codes of result rows 031, 032 and 033, and the layout type, and
' finally runs VytvorRiadky, VytvorSucty and ZapisData in that order. VytvorRiadky declares rows
' 001 to 038 one at a time through VytvorRiadokDPH and attaches detail entries to the row just
' created. Each detail entry either pulls a VAT source code with a tax part, sign, rate, three
' flags and a level, or takes another row of this layout by its code. Computed rows such as 019,
' 031, 032 and 034 are built only from other rows, so renaming a row code here means updating
' every reference to it.
Imports DevExpress.Xpo
''' <summary>
''' Implementacia vykazu DPH podľa vzoru účinného od 1.1.2012 do 31.12.2020.
''' </summary>
Public Class VykazDPH_2012_01
    Inherits VykazDPH
#Region "constructors"
    ''' <summary>
    ''' Konštruktor triedy.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
        ' Kod ends in the suffix v4 and Verzia below is 4; change both together so the label and
        ' the number stay in step.
        Kod = "2012/01 v4"
        Verzia = 4
    End Sub
#End Region
#Region "public"
    ''' <summary>
    ''' Runs a fixed sequence: base setup, header values on Vykaz, rows, sums, then ZapisData.
    ''' ZapisData is called only after every row and every detail entry of this layout has been
    ''' created.
    ''' </summary>
    Public Overrides Sub VytvorVykazDPH()
        ' Runs before any assignment below, so the values this method writes onto Vykaz replace
        ' whatever the base method may have put into the same properties.
        MyBase.VytvorVykazDPH()
        Vykaz.Popis = "Výkaz DPH platný od 1.1.2012 do 31.12.2020"
        ' PlatnostDo is the last valid day itself, not the day after it; both dates carry no time
        ' part.
        Vykaz.PlatnostOd = New Date(2012, 1, 1)
        Vykaz.PlatnostDo = New Date(2020, 12, 31)

        ' These three codes must match rows created in VytvorRiadky: 031 and 032 are the only rows
        ' using AkJeKladné, and 033 is the only row created with the True flag. Renaming any of
        ' those rows without changing these strings leaves them pointing at codes no row has.
        Vykaz.RiadokDP = "031"
        Vykaz.RiadokNO = "032"
        Vykaz.RiadokONOPO = "033"
        ' Marks which layout variant this definition belongs to; it is set before the rows are
        ' built.
        Vykaz.TypVykazu = eTypDphVykaz.DPHVyk2012
        ' Rows have to exist before VytvorSucty and ZapisData run, so this call comes first of the
        ' three.
        VytvorRiadky()
        ' VytvorSucty has an empty body in this class, so this call adds nothing here; every total
        ' in this layout comes from row-to-row references in VytvorRiadky.
        VytvorSucty()
        ZapisData()
    End Sub
#End Region
#Region "protected"
    ''' <summary>
    ''' Defines no sums for this layout; aggregates such as 019, 031 or 034 are expressed as rows
    ''' whose detail entries reference other rows by code.
    ''' </summary>
    Protected Sub VytvorSucty()

    End Sub
    ''' <summary>
    ''' Creates rows in ascending code order; the path string passed to each row follows the pattern
    ''' //telo|rNN, where NN is the last two digits of the row code, and the group value ties
    ''' together rows that belong to one pair or block.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()
        ' Holds the row most recently created; every detail call attaches to whatever row this
        ' points at, so a detail line placed under the wrong VytvorRiadokDPH call lands on the
        ' wrong row.
        Dim lDphDefiniciaVykazRiadok As tDphDefiniciaVykazRiadok

        ' Rows 001 to 004 split the same three sources VT03, VT04 and VT05 by tax part (Základ for
        ' the base, DPH for the tax) and by rate (Znížená or Základná); all four rows share group
        ' r01020304.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("001", "Dodanie tovaru a služby podľa §8 a 9 zákona, základ zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r01", eSkupinaVykazuDPH.r01020304)
        ' All three flags are False in rows 001 to 004; rows 026 and 027 register the same sources
        ' with only the first flag changed to True, so that flag is what separates the two sets of
        ' registrations.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)

        ' Same three sources as row 001, but the DPH part instead of the base; rows 002 and 004
        ' are the tax amounts later summed into row 019.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("002", "Dodanie tovaru a služby podľa §8 a 9 zákona, čiastka zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r02", eSkupinaVykazuDPH.r01020304)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("003", "Dodanie tovaru a služby podľa §8 a 9 zákona, základ základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r03", eSkupinaVykazuDPH.r01020304)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)

        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("004", "Dodanie tovaru a služby podľa §8 a 9 zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r04", eSkupinaVykazuDPH.r01020304)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        ' Rows 005 to 008 repeat the base/tax and rate split for the single source PEU001, and
        ' unlike rows 001 to 004 they pass True as the third flag.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("005", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, základ zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r05", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)

        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("006", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, čiastka zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r06", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)

        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("007", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, základ základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r07", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("008", "Nadobudnutie tovaru v tuzemsku podľa §11 a 11a zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r08", eSkupinaVykazuDPH.r05060708)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        ' From row 009 to row 014 each row takes one source at both rates, so a reduced-rate and a
        ' standard-rate amount of the same source add into one row; for example, a TSP01 base of
        ' 100 at Znížená and 200 at Základná gives row 009 = 300.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("009", "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2 a 9 až 12 zákona, základ dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r09", eSkupinaVykazuDPH.r0910)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        ' Tax counterpart of row 009, with the same source, rates and flags but the DPH part; it
        ' feeds row 019.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("010", "Tovary a služby, pri ktorých príjemca platí daň podľa §69 ods.2 a 9 až 12 zákona, čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r10", eSkupinaVykazuDPH.r0910)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        ' SLP01 follows the TSP01 pattern: both rates in one row, third flag True, group r1112
        ' shared with row 012.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("011", "Služby, pri ktorých príjemca platí daň podľa §69 ods.3 zákona, základ dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r11", eSkupinaVykazuDPH.r1112)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("012", "Služby, pri ktorých príjemca platí daň podľa §69 ods.3 zákona, čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r12", eSkupinaVykazuDPH.r1112)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        ' TDO01 follows the same pattern for rows 013 and 014; row 014 is the last tax row from
        ' this block that feeds row 019.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("013", "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, základ dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r13", eSkupinaVykazuDPH.r1314)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("014", "Tovary, pri ktorých druhý odberateľ platí daň podľa §69 ods.7 zákona, čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r14", eSkupinaVykazuDPH.r1314)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, True, eDphUroven.Prvá)

        ' Row 015 combines the base of rows 016 and 017, named by code, with zero-rate (Nulová)
        ' base from VEU04, VEU06, VT01, VT02, VZ01, VZ02 and VZ04. Rows 016 and 017 are referenced
        ' by code string here and are created only after this row. Example: 016 = 400, 017 = 100
        ' and a VT01 base of 250 give 015 = 750.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("015", "Dodanie tovarov a služieb s oslobodením od dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r15", eSkupinaVykazuDPH.r15)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "016", eDphCast.Základ, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "017", eDphCast.Základ, eFunkcia.Plus)
        ' Each zero-rate source is registered twice, once with the first flag False and once with
        ' True, so both variants feed the same row; the same pairing recurs in rows 016, 017, 035
        ' and 036.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VZ04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)


        ' Rows 016 and 017 are already added into row 015 by code, so a source listed here must
        ' not also be registered directly under 015, or its amount would enter 015 twice;
        ' currently the three source lists do not overlap.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("016", "z toho podľa §43 ods.1 a 14 zákona", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r16", eSkupinaVykazuDPH.r16)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)

        ' Row 017 collects VEU05, VTS01 to VTS04 and VT06, each as a False/True pair at the zero
        ' rate; its total flows only into row 015.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("017", "z toho podľa §46,47 a §48 ods.8 zákona", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r17", eSkupinaVykazuDPH.r17)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VEU05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VTS04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT06", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)

        ' Row 018 takes only the tax part of ZR01, at both rates, and is the last input of row
        ' 019.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("018", "Daňová povinnosť pri zrušení registrácie podľa §81 zákona, čiastka zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r18", eSkupinaVykazuDPH.r18)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "ZR01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "ZR01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)

        ' Row 019 is a pure sum of the tax rows 002, 004, 006, 008, 010, 012, 014 and 018 and has
        ' no source codes of its own; example: 002 = 20, 004 = 200, 010 = 30 and the rest zero
        ' give 019 = 250. Like the other computed rows it uses group Žiadny.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("019", "Daň celkom ", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r19", eSkupinaVykazuDPH.Žiadny)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "002", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "004", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "006", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "008", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "010", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "012", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "014", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "018", eDphCast.DPH, eFunkcia.Plus)

        ' Rows 020 and 021 take the tax part of DO01, UDIM, PEU02, PEU04, PEU06, PSL02 and PTK02,
        ' at the reduced rate in 020 and the standard rate in 021, all with the three flags False.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("020", "Odpočítanie dane celkom podľa §49 až 54a zákona, čiastka zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r20", eSkupinaVykazuDPH.r2021)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "UDIM", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU06", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PSL02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PTK02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        ' Rows 022 and 024 are added in by code and created later; PT02 and D02 are not registered
        ' directly under 020, so their reduced-rate tax reaches row 020 only through these two
        ' rows.
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "022", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "024", eDphCast.DPH, eFunkcia.Plus)

        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("021", "Odpočítanie dane celkom podľa §49 až 54a zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r21", eSkupinaVykazuDPH.r2021)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "UDIM", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU06", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PSL02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PTK02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)
        ' Same as row 020 but through the standard-rate rows 023 and 025, which carry PT02 and D02
        ' at Základná.
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "023", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "025", eDphCast.DPH, eFunkcia.Plus)

        ' Rows 022 to 025 each hold one source at one rate: PT02 for 022 and 023, D02 for 024 and
        ' 025, reduced rate in the even code and standard rate in the odd one.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("022", "z toho podľa §51 ods. 1 písm. a) zákona, čiastka zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r22", eSkupinaVykazuDPH.r2223)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PT02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)

        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("023", "z toho podľa §51 ods. 1 písm. a) zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r23", eSkupinaVykazuDPH.r2223)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PT02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)

        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("024", "z toho podľa §51 ods. 1 písm. d) zákona, čiastka zníženej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r24", eSkupinaVykazuDPH.r2425)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "D02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)

        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("025", "z toho podľa §51 ods. 1 písm. d) zákona, čiastka základnej dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r25", eSkupinaVykazuDPH.r2425)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "D02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)

        ' Rows 026 and 027 gather the sources of rows 001 to 014 at both rates with the first flag
        ' True; 026 takes the base and 027 the tax, and only 027 enters rows 031 and 032.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("026", "Rozdiel v základe dane po oprave podľa §25 ods.1 až 3 zákona (+/-), základ dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r26", eSkupinaVykazuDPH.r2627)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        ' PEU001, SLP01, TDO01 and TSP01 keep the third flag True here, matching their
        ' registrations in rows 005 to 014, while VT03 to VT05 keep it False as in rows 001 to
        ' 004.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)

        ' Tax counterpart of row 026 with identical sources and flags; it is added to 031 and
        ' subtracted from 032.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("027", "Rozdiel v základe dane po oprave podľa §25 ods.1 až 3 zákona (+/-), čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r27", eSkupinaVykazuDPH.r2627)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT03", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT04", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VT05", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU001", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "SLP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TDO01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TSP01", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)

        ' Row 028 registers the deduction sources of rows 020 to 025 with Mínus and the first flag
        ' True, and row 031 then adds 028 with Plus, so the net effect matches 020 and 021 being
        ' subtracted. Example: a DO01 tax of 50 with the first flag True gives 028 = -50, lowering
        ' 031 by 50 and raising 032 by 50.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("028", "Oprava odpočítanej dane podľa §53 zákona (+/-), čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r28", eSkupinaVykazuDPH.r28)
        ' PT02, DO01, UDIM and D02 keep the third flag False, while the PEU, PSL and PTK sources
        ' below pass True, mirroring their split elsewhere in this method.
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PT02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PT02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO01", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO01", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "UDIM", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "UDIM", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "D02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "D02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU04", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU06", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PEU06", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PSL02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PSL02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PTK02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Znížená, True, False, True, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "PTK02", eDphCast.DPH, eFunkcia.Mínus, eDphTyp.Základná, True, False, True, eDphUroven.Prvá)

        ' Row 029 takes the tax of DO02 at both rates; it is subtracted in row 031 and added in
        ' row 032.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("029", "Odpočítanie dane pri registrácii platiteľa podľa §55 zákona, čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r29", eSkupinaVykazuDPH.r29)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Znížená, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "DO02", eDphCast.DPH, eFunkcia.Plus, eDphTyp.Základná, False, False, False, eDphUroven.Prvá)

        ' Row 030 has a single entry, the zero-rate base of VDC; like row 029 it is subtracted in
        ' 031 and added in 032.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("030", "Vrátenie dane cestujúcim pri vývoze tovaru podľa §60 zákona, čiastka dane", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r30", eSkupinaVykazuDPH.r30)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "VDC", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)

        ' Row 031 = 019 - 020 - 021 + 027 + 028 - 029 - 030, using AkJeKladné instead of Vždy.
        ' Example: 019 = 1000, 020 = 300, 021 = 900 and the rest zero give a raw sum of -200.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("031", "Vlastná daňová povinnosť", eUplatnitPodlaZnamienka.AkJeKladné, False, "//telo|r31", eSkupinaVykazuDPH.Žiadny)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "019", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "020", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "021", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "027", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "028", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "029", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "030", eDphCast.DPH, eFunkcia.Mínus)

        ' Row 032 uses exactly the opposite signs of row 031 on the same seven rows, so for any
        ' inputs its raw sum is the negation of 031's and at most one of the two is positive; with
        ' the example above 032 comes to +200.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("032", "Nadmerný odpočet", eUplatnitPodlaZnamienka.AkJeKladné, False, "//telo|r32", eSkupinaVykazuDPH.Žiadny)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "019", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "020", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "021", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "027", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "028", eDphCast.DPH, eFunkcia.Mínus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "029", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "030", eDphCast.DPH, eFunkcia.Plus)

        ' Row 033 is the only row created with True as the fourth argument of VytvorRiadokDPH, and
        ' its only detail is added through VytvorDetailRiadkuDPHRiadkomNO, which is given both row
        ' 032 and row 031.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("033", "Nadmerný odpočet odpočítaný od vlastnej daňovej povinnosti podľa §79 zákona", eUplatnitPodlaZnamienka.Vždy, True, "//telo|r33", eSkupinaVykazuDPH.Žiadny)
        VytvorDetailRiadkuDPHRiadkomNO(lDphDefiniciaVykazRiadok, "032", eFunkcia.Plus, True, "031")

        ' Row 034 = 031 - 033; example: 031 = 500 and 033 = 200 give 034 = 300.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("034", "Vlastná daňová povinnosť na úhradu", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r34", eSkupinaVykazuDPH.Žiadny)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "031", eDphCast.DPH, eFunkcia.Plus)
        VytvorDetailRiadkuDPHRiadkom(lDphDefiniciaVykazRiadok, "033", eDphCast.DPH, eFunkcia.Mínus)

        ' Rows 035 and 036 each take one zero-rate source, TO02 and TO01, as a False/True pair of
        ' the first flag, and neither row is used by any computed row in this method.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("035", "Trojstranný obchod podľa § 45 zákona : Nadobudnutie tovaru prvým odberateľom", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r35", eSkupinaVykazuDPH.r35)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TO02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TO02", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)

        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("036", "Trojstranný obchod podľa § 45 zákona : Dodanie tovaru prvým odberateľom", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r36", eSkupinaVykazuDPH.r36)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, False, False, False, eDphUroven.Prvá)
        VytvorDetailRiadkuDPH(lDphDefiniciaVykazRiadok, "TO01", eDphCast.Základ, eFunkcia.Plus, eDphTyp.Nulová, True, False, False, eDphUroven.Prvá)

        ' Rows 037 and 038 get no detail entries in this method, so nothing defined here feeds
        ' their values; the variable is assigned but not used afterwards.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("037", "Údaje dodatočného daňového priznania : Rozdiel oproti posledne známej daňovej povinnosti alebo nadmernému odpočtu", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r37", eSkupinaVykazuDPH.Žiadny)

        ' Last row of the layout; adding rows after it needs a new code and a matching //telo|rNN
        ' path.
        lDphDefiniciaVykazRiadok = VytvorRiadokDPH("038", "Údaje dodatočného daňového priznania : Daň na úhradu (+/-)", eUplatnitPodlaZnamienka.Vždy, False, "//telo|r38", eSkupinaVykazuDPH.Žiadny)
    End Sub
#End Region
End Class

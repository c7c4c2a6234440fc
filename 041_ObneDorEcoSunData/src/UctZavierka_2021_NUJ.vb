' Builds one financial-statement definition for a non-profit accounting entity (per its Popis
' text): a balance sheet of rows 1 to 104 and an income statement of rows 1 to 78, each row filled
' from account-group details or from sums of other rows. The constructor and VytvorVykazUctZav set
' the definition's code, version, description and validity start, then VytvorRiadky lays out every
' row, VytvorSucty runs, and ZapisData is called last. Every row carries a second number by which
' other rows reference it. Most subtotals get numbers in the 900s or between 131 and 162, so range
' references over detail numbers never sweep them in. Details attach to whichever row the local
' lRiadok holds, so the call order inside VytvorRiadky is significant.
Imports ObneDor.Fw.Data

''' <summary>
''' Supplies the data for one concrete definition only. The row-building helpers called in
''' VytvorRiadky are not declared here, so their storage and evaluation rules come from UctZavierka
''' or the imported namespace.
''' </summary>
Public Class UctZavierka_2021_NUJ
    Inherits UctZavierka

    ''' <summary>
    ''' Passes lAplikaciaData to the base constructor unchanged, then stamps this definition's
    ''' identity on the object itself.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        ' VytvorVykazUctZav writes the same code and version onto Vykaz. Nothing copies one to the
        ' other, so a change to either value has to be made in both places for them to agree.
        Me.Kod = "UZNUJv21"
        Me.Verzia = 1
    End Sub

    ''' <summary>
    ''' Fixed sequence: the base step, then overwrite Vykaz properties, then build rows, run
    ''' VytvorSucty, and persist with ZapisData. Reordering the last three would let ZapisData run
    ''' before the rows and their details exist.
    ''' </summary>
    Public Overrides Sub VytvorVykazUctZav()
        ' Runs before the With block. Any Vykaz property the base assigns that is also listed
        ' below ends up with the value set here, because the later assignment wins.
        MyBase.VytvorVykazUctZav()

        With Me.Vykaz
            ' Popis, PlatnostOd and TypVykazu together describe and classify this definition. New
            ' Date(2021, 1, 1) has a midnight time part, so any comparison against it includes
            ' that whole first day.
            .Popis = "Účtovná závierka neziskovej účtovnej jednotky platná od 1.1.2021"
            .PlatnostOd = New Date(2021, 1, 1)
            .TypVykazu = eUctZavTypDefinicie.UctZavierka2021NUJ
            .Kod = "UZNUJv21"
            .Verzia = 1
            ' Both import settings receive the identical literal marker string. The string is
            ' passed through as is and not interpreted in this class.
            .VfpImportSuvaha = "NieImportVFP"
            .VfpImportVysledovka = "NieImportVFP"
        End With

        ' VytvorRiadky must run before ZapisData so the persisted definition contains every row
        ' and detail. VytvorSucty sits between them and contributes nothing here, because its body
        ' is empty.
        Me.VytvorRiadky()
        Me.VytvorSucty()
        Me.ZapisData()
    End Sub

    ''' <summary>
    ''' Has no body, so the call from VytvorVykazUctZav adds no definitions. Every total in this
    ''' statement is produced inside VytvorRiadky through row-reference details.
    ''' </summary>
    Protected Sub VytvorSucty()

    End Sub

    ''' <summary>
    ''' Calls to VytvorRiadokUctZav take, in order: the printed row number, a printed label, the
    ''' reference number other rows use, the description, two empty strings, the statement (Súvaha
    ''' or Výsledovka), the side or category, and a target path. Each following VytvorDetail call
    ''' adds one source to that row. The order of calls therefore decides which row receives which
    ''' detail.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()
        ' Acts as a cursor: each VytvorRiadokUctZav result replaces it, and every detail call
        ' until the next replacement is attached to that row. A detail moved above its row's
        ' creation line would silently attach to the previous row.
        Dim lRiadok As tUctZavDefiniciaRiadok
        ' Path prefixes for the two statements. Balance-sheet targets append a three-digit suffix
        ' such as r001, while income-statement targets append two digits such as r01. A few
        ' balance-sheet totals below spell out a different full path instead of using cTeloSuv.
        Const cTeloSuv As String = "//telo|ucPod1Suvaha|"
        Const cTeloVyk As String = "//telo|ucPod2VykazZS|"

        ' Row 1 gets reference number 909 rather than 1, so it lies outside every detail range
        ' such as 3 to 8 or 10 to 20. Its value is the sum of the three subtotals 901, 902 and
        ' 903. Those rows are created further down, so these details name their targets only by
        ' number at this point.
        lRiadok = VytvorRiadokUctZav(1, "A.", 909, "Neobežný majetok spolu (r.002+009+021)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r001")
        ' A from/to pair with equal ends references exactly one row number; the three calls add
        ' rows 2, 9 and 21 through their 900-series numbers. For example, 901 = 35, 902 = 120 and
        ' 903 = 0 give row 1 = 155.
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 901, 901, "Sumarizácia riadkov 002(901)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 902, 902, "Sumarizácia riadkov 009(902)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 903, 903, "Sumarizácia riadkov 021(903)")
        ' Row 2 carries 901 and sums reference numbers 3 through 8, the detail rows created right
        ' after it. For example, values 10, 20, 0, 5, 0 and 0 in rows 3 to 8 give 901 = 35, which
        ' row 1 then picks up.
        lRiadok = VytvorRiadokUctZav(2, "A.I.", 901, "Dlhodobý nehmotný majetok (r.003 až 008)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r002")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 3, 8, "Sumarizácia riadkov 003 až 008")
        ' First account-based row. The description writes the value as 012 minus 072 and part of
        ' 091. Here 012 is attached with the helper's defaults and 072 as a separate correction
        ' detail.
        lRiadok = VytvorRiadokUctZav(3, "A.I.1.", 3, "Nehmotné výsledky z vývojovej a obchodnej činnosti : 012 - (072+091AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r003")
        VytvorDetailRiadkuUctZav(lRiadok, "012", "Sumarizácia účt.skupiny 012")
        ' The subtraction in the description is not done with eFunkcia.Mínus. 072 is added with
        ' Plus, applied regardless of sign (Vždy), into the Korekcia column. With 012 = 1,000 and
        ' 072 = 400, the 400 lands in the correction column and the row's main-column source is
        ' 012, so any netting depends on how that column is combined later.
        VytvorDetailRiadkuUctZav(lRiadok, "072", "Sumarizácia účt.skupiny 072", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(4, "  2.", 4, "Softver : 013 - (073+091AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r004")
        VytvorDetailRiadkuUctZav(lRiadok, "013", "Sumarizácia účt.skupiny 013")
        VytvorDetailRiadkuUctZav(lRiadok, "073", "Sumarizácia účt.skupiny 073", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(5, "  3.", 5, "Oceniteľné práva : 014 - (074+091AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r005")
        VytvorDetailRiadkuUctZav(lRiadok, "014", "Sumarizácia účt.skupiny 014")
        VytvorDetailRiadkuUctZav(lRiadok, "074", "Sumarizácia účt.skupiny 074", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        ' Two groups (018 and 019) feed the main column and two (078 and 079) feed the correction
        ' column. This matches the description's 018 + 019 - (078 + 079) split, except for the 091
        ' part.
        lRiadok = VytvorRiadokUctZav(6, "  4.", 6, "Ostatný dlhodobý nehmotný majetok : 018 + 019 - (078+079+091AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r006")
        VytvorDetailRiadkuUctZav(lRiadok, "018", "Sumarizácia účt.skupiny 018")
        VytvorDetailRiadkuUctZav(lRiadok, "019", "Sumarizácia účt.skupiny 019")
        VytvorDetailRiadkuUctZav(lRiadok, "078", "Sumarizácia účt.skupiny 078", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        VytvorDetailRiadkuUctZav(lRiadok, "079", "Sumarizácia účt.skupiny 079", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(7, "  5.", 7, "Obstaranie dhodobého nehmotného majetku : 041 - 093", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r007")
        VytvorDetailRiadkuUctZav(lRiadok, "041", "Sumarizácia účt.skupiny 041")
        VytvorDetailRiadkuUctZav(lRiadok, "093", "Sumarizácia účt.skupiny 093", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        ' Only 051 is attached to row 8. The 095 group from the description is attached as a
        ' correction to row 20 instead, so row 8 carries no correction detail.
        lRiadok = VytvorRiadokUctZav(8, "  6.", 8, "Poskytnuté preddavky na dhodobý nehmotný majetok : 051 - 095AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r008")
        VytvorDetailRiadkuUctZav(lRiadok, "051", "Sumarizácia účt.skupiny 051")
        ' Row 9 carries 902 and sums rows 10 through 20. Its subtotal number keeps it out of that
        ' range, so the sum cannot include itself.
        lRiadok = VytvorRiadokUctZav(9, "A.II.", 902, "Dlhodobý hmotný majetok (r.010 až 020)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r009")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 10, 20, "Sumarizácia riadkov 010 až 020")
        ' Rows 10 and 11 each take a single group with default options and no correction detail,
        ' unlike most rows in this block.
        lRiadok = VytvorRiadokUctZav(10, "A.II.1.", 10, "Pozemky : 031", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r010")
        VytvorDetailRiadkuUctZav(lRiadok, "031", "Sumarizácia účt.skupiny 031")
        lRiadok = VytvorRiadokUctZav(11, "  2.", 11, "Umelecké diela a zbierky : 032", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r011")
        VytvorDetailRiadkuUctZav(lRiadok, "032", "Sumarizácia účt.skupiny 032")
        lRiadok = VytvorRiadokUctZav(12, "  3.", 12, "Stavby : 021 - (081+092AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r012")
        VytvorDetailRiadkuUctZav(lRiadok, "021", "Sumarizácia účt.skupiny 021")
        VytvorDetailRiadkuUctZav(lRiadok, "081", "Sumarizácia účt.skupiny 081", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(13, "  4.", 13, "Samostatné hnuteľné veci a súbory hnuteľných vecí : 022 - (082+092AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r013")
        VytvorDetailRiadkuUctZav(lRiadok, "022", "Sumarizácia účt.skupiny 022")
        VytvorDetailRiadkuUctZav(lRiadok, "082", "Sumarizácia účt.skupiny 082", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(14, "  5.", 14, "Dopravné prostriedky : 023 - (083+092AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r014")
        VytvorDetailRiadkuUctZav(lRiadok, "023", "Sumarizácia účt.skupiny 023")
        VytvorDetailRiadkuUctZav(lRiadok, "083", "Sumarizácia účt.skupiny 083", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(15, "  6.", 15, "Pestovateľské celky trvalých porastov : 025 - (085+092AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r015")
        VytvorDetailRiadkuUctZav(lRiadok, "025", "Sumarizácia účt.skupiny 025")
        VytvorDetailRiadkuUctZav(lRiadok, "085", "Sumarizácia účt.skupiny 085", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(16, "  7.", 16, "Základné stádo a ťažné zvieratá : 026 - (086+092AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r016")
        VytvorDetailRiadkuUctZav(lRiadok, "026", "Sumarizácia účt.skupiny 026")
        VytvorDetailRiadkuUctZav(lRiadok, "086", "Sumarizácia účt.skupiny 086", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(17, "  8.", 17, "Drobný dlhodobý hmotný majetok : 028 - (088+092AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r017")
        VytvorDetailRiadkuUctZav(lRiadok, "028", "Sumarizácia účt.skupiny 028")
        VytvorDetailRiadkuUctZav(lRiadok, "088", "Sumarizácia účt.skupiny 088", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(18, "  9.", 18, "Ostatný dlhodobý hmotný majetok : 029 - (089+092AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r018")
        VytvorDetailRiadkuUctZav(lRiadok, "029", "Sumarizácia účt.skupiny 029")
        VytvorDetailRiadkuUctZav(lRiadok, "089", "Sumarizácia účt.skupiny 089", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        ' Acquisition rows follow the same pattern: the asset group goes to the main column and
        ' 094 to the Korekcia column, added with Plus regardless of sign.
        lRiadok = VytvorRiadokUctZav(19, " 10.", 19, "Obstaranie dlhodobého hmotného majetku : 042 - 094", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r019")
        VytvorDetailRiadkuUctZav(lRiadok, "042", "Sumarizácia účt.skupiny 042")
        VytvorDetailRiadkuUctZav(lRiadok, "094", "Sumarizácia účt.skupiny 094", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(20, " 11.", 20, "Poskytnuté preddavky na dlhodobý hmotný majetok : 052 - 095", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r020")
        VytvorDetailRiadkuUctZav(lRiadok, "052", "Sumarizácia účt.skupiny 052")
        VytvorDetailRiadkuUctZav(lRiadok, "095", "Sumarizácia účt.skupiny 095", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        ' Row 21 carries 903 and sums rows 22 through 28, the financial-asset detail rows created
        ' next.
        lRiadok = VytvorRiadokUctZav(21, "A.III.", 903, "Dlhodobý finančný majetok (r.022 až 028)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r021")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 22, 28, "Sumarizácia riadkov 022 až 028")
        ' The same 096 correction detail, with identical arguments, is repeated on each of rows 22
        ' to 28. The calls themselves give no way to split the 096 balance between those rows.
        lRiadok = VytvorRiadokUctZav(22, "A.III.1.", 22, "Podielové cenné papiere a podiely v obchodných spoločnostiach v ovládanej osobe : (061 - 096AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r022")
        VytvorDetailRiadkuUctZav(lRiadok, "061", "Sumarizácia účt.skupiny 061")
        VytvorDetailRiadkuUctZav(lRiadok, "096", "Sumarizácia účt.skupiny 096", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(23, "  2.", 23, "Podielové cenné papiere a podiely v obchodných spoločnostiach s podstatným vplyvom : (062 - 096AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r023")
        VytvorDetailRiadkuUctZav(lRiadok, "062", "Sumarizácia účt.skupiny 062")
        VytvorDetailRiadkuUctZav(lRiadok, "096", "Sumarizácia účt.skupiny 096", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(24, "  3.", 24, "Dlhové cenné papiere držané do splatnosti : (065 - 096AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r024")
        VytvorDetailRiadkuUctZav(lRiadok, "065", "Sumarizácia účt.skupiny 065")
        VytvorDetailRiadkuUctZav(lRiadok, "096", "Sumarizácia účt.skupiny 096", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        ' Row 25 has two main-column groups, 066 and 067, plus the shared 096 correction.
        lRiadok = VytvorRiadokUctZav(25, "  4.", 25, "Dlhové cenné papiere držané do splatnosti : 066+067 - (096AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r025")
        VytvorDetailRiadkuUctZav(lRiadok, "066", "Sumarizácia účt.skupiny 066")
        VytvorDetailRiadkuUctZav(lRiadok, "067", "Sumarizácia účt.skupiny 067")
        VytvorDetailRiadkuUctZav(lRiadok, "096", "Sumarizácia účt.skupiny 096", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(26, "  5.", 26, "Ostatný dlhodobý finančný majetok : 069 - (096AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r026")
        VytvorDetailRiadkuUctZav(lRiadok, "069", "Sumarizácia účt.skupiny 069")
        VytvorDetailRiadkuUctZav(lRiadok, "096", "Sumarizácia účt.skupiny 096", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(27, "  6.", 27, "Obstaranie dlhodobého finančného majetku : 043 - (096AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r027")
        VytvorDetailRiadkuUctZav(lRiadok, "043", "Sumarizácia účt.skupiny 043")
        VytvorDetailRiadkuUctZav(lRiadok, "096", "Sumarizácia účt.skupiny 096", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(28, "  7.", 28, "Poskytnuté preddavky na dlhodobý finančný majetok : 053 - (096AÚ)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r028")
        VytvorDetailRiadkuUctZav(lRiadok, "053", "Sumarizácia účt.skupiny 053")
        VytvorDetailRiadkuUctZav(lRiadok, "096", "Sumarizácia účt.skupiny 096", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        ' Row 29 carries 930 and sums the four current-asset subtotals 912 to 915 by single-number
        ' references. Its target path is written in full with another control segment and no zero
        ' padding (r29), rather than being built from cTeloSuv.
        lRiadok = VytvorRiadokUctZav(29, "", 930, "Obežný majetok spolu  (r.030 + 037 + 042 + 051)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r29")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 912, 912, "Sumarizácia riadkov 030(912)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 913, 913, "Sumarizácia riadkov 037(913)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 914, 914, "Sumarizácia riadkov 042(914)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 915, 915, "Sumarizácia riadkov 051(915)")
        ' Row 30 carries 912 and sums rows 31 through 36.
        lRiadok = VytvorRiadokUctZav(30, " B.I.", 912, "Zásoby (r.031 až 036)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r030")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 31, 36, "Sumarizácia riadkov 031 až 036")
        ' Material takes 112 and 119 into the main column and 191 into Korekcia. Later inventory
        ' rows repeat this shape with their own correction groups.
        lRiadok = VytvorRiadokUctZav(31, " B.I.1.", 31, "Materiál : 112 + 119 - 191", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r031")
        VytvorDetailRiadkuUctZav(lRiadok, "112", "Sumarizácia účt.skupiny 112")
        VytvorDetailRiadkuUctZav(lRiadok, "119", "Sumarizácia účt.skupiny 119")
        VytvorDetailRiadkuUctZav(lRiadok, "191", "Sumarizácia účt.skupiny 191", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(32, "  2.", 32, "Nedokončená výroba a polotovary vlastnej výroby : 121 + 122 - 192 - 193", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r032")
        VytvorDetailRiadkuUctZav(lRiadok, "121", "Sumarizácia účt.skupiny 121")
        VytvorDetailRiadkuUctZav(lRiadok, "122", "Sumarizácia účt.skupiny 122")
        VytvorDetailRiadkuUctZav(lRiadok, "192", "Sumarizácia účt.skupiny 192", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        VytvorDetailRiadkuUctZav(lRiadok, "193", "Sumarizácia účt.skupiny 193", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(33, "  3.", 33, "Výrobky : 123 - 194", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r033")
        VytvorDetailRiadkuUctZav(lRiadok, "123", "Sumarizácia účt.skupiny 123")
        VytvorDetailRiadkuUctZav(lRiadok, "194", "Sumarizácia účt.skupiny 194", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(34, "  4.", 34, "Zvieratá : 124 - 195", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r034")
        VytvorDetailRiadkuUctZav(lRiadok, "124", "Sumarizácia účt.skupiny 124")
        VytvorDetailRiadkuUctZav(lRiadok, "195", "Sumarizácia účt.skupiny 195", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(35, "  5.", 35, "Tovar : 132 + 139 - 196", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r035")
        VytvorDetailRiadkuUctZav(lRiadok, "132", "Sumarizácia účt.skupiny 132")
        VytvorDetailRiadkuUctZav(lRiadok, "139", "Sumarizácia účt.skupiny 139")
        VytvorDetailRiadkuUctZav(lRiadok, "196", "Sumarizácia účt.skupiny 196", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        ' Groups 314 and 391 appear here and again under row 43 with the same arguments. Both rows
        ' therefore reference the same balances, and the definition itself does not split them.
        lRiadok = VytvorRiadokUctZav(36, "  6.", 36, "Poskytnuté prevádzkové preddavky na zásoby : 314AÚ - 391AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r036")
        VytvorDetailRiadkuUctZav(lRiadok, "314", "Sumarizácia účt.skupiny 314")
        VytvorDetailRiadkuUctZav(lRiadok, "391", "Sumarizácia účt.skupiny 391", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        ' Row 37 carries 913 and sums rows 38 to 41. None of those four rows gets an account
        ' detail in this method, so nothing defined here feeds them.
        lRiadok = VytvorRiadokUctZav(37, " B.II.", 913, "Dlhodobé pohľadávky (r.038 až 041)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r037")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 38, 41, "Sumarizácia riadkov 038 až 041")
        ' Rows 38 to 41 are created one after another and lRiadok is overwritten each time without
        ' any detail call. The assignments exist only because VytvorRiadokUctZav is called in the
        ' same form as elsewhere.
        lRiadok = VytvorRiadokUctZav(38, " B.II.1.", 38, "Pohľadávky z obchodného styku : 311AÚ až 314AÚ - 391AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r038")
        lRiadok = VytvorRiadokUctZav(39, "    2.", 39, "Ostatné pohľadávky : 315AÚ - 391AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r039")
        lRiadok = VytvorRiadokUctZav(40, "    3.", 40, "Pohľadávky voči účastníkom združení : 358AÚ - 391AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r040")
        lRiadok = VytvorRiadokUctZav(41, "    4.", 41, "Iné pohľadávky : 335AÚ+373AÚ+375AÚ+378AÚ - 391AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r041")
        ' Row 42 carries 914 and sums rows 43 through 50, the short-term receivables.
        lRiadok = VytvorRiadokUctZav(42, " B.III.", 914, "Krátkodobé pohľadávky (r.043 až 050)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r042")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 43, 50, "Sumarizácia riadkov 043 až 050")
        ' Row 43 combines four receivable groups (311 to 314) in the main column with 391 as its
        ' correction.
        lRiadok = VytvorRiadokUctZav(43, " B.III.1.", 43, "Pohľadávky z obchodného styku : 311AÚ až 314AÚ - 391AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r043")
        VytvorDetailRiadkuUctZav(lRiadok, "311", "Sumarizácia účt.skupiny 311")
        VytvorDetailRiadkuUctZav(lRiadok, "312", "Sumarizácia účt.skupiny 312")
        VytvorDetailRiadkuUctZav(lRiadok, "313", "Sumarizácia účt.skupiny 313")
        VytvorDetailRiadkuUctZav(lRiadok, "314", "Sumarizácia účt.skupiny 314")
        VytvorDetailRiadkuUctZav(lRiadok, "391", "Sumarizácia účt.skupiny 391", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia)
        lRiadok = VytvorRiadokUctZav(44, "    2.", 44, "Ostatné pohľadávky : 315AÚ - 391AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r044")
        VytvorDetailRiadkuUctZav(lRiadok, "315", "Sumarizácia účt.skupiny 315")
        ' The description names 336 as a plain group, but the detail below restricts it by sign.
        ' Row 89 on the liability side attaches the same group with the opposite settings.
        lRiadok = VytvorRiadokUctZav(45, "    3.", 45, "Zúčtovanie so Sociálnou poisťovňou a zdravotnými poisťovňami : 336", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r045")
        ' By the enum names, the 336 balance counts here only when negative, and Mínus turns it
        ' positive. Row 89 takes it only when positive. With a balance of -500, row 45 shows 500
        ' and row 89 nothing; with +300, row 45 shows nothing and row 89 shows 300.
        VytvorDetailRiadkuUctZav(lRiadok, "336", "Sumarizácia účt.skupiny 336", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné)
        lRiadok = VytvorRiadokUctZav(46, "    4.", 46, "Daňové pohľadávky : 341 až 345", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r046")
        ' Each tax group from 341 to 345 uses the same split as 336. Negative balances are flipped
        ' into this asset row, while row 90 takes the positive balances of the same five groups.
        VytvorDetailRiadkuUctZav(lRiadok, "341", "Sumarizácia účt.skupiny 341", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné)
        VytvorDetailRiadkuUctZav(lRiadok, "342", "Sumarizácia účt.skupiny 342", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné)
        VytvorDetailRiadkuUctZav(lRiadok, "343", "Sumarizácia účt.skupiny 343", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné)
        VytvorDetailRiadkuUctZav(lRiadok, "344", "Sumarizácia účt.skupiny 344", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné)
        VytvorDetailRiadkuUctZav(lRiadok, "345", "Sumarizácia účt.skupiny 345", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné)
        lRiadok = VytvorRiadokUctZav(47, "    5.", 47, "Pohľadávky k štátnemu rozpočtu  : 346 + 348", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r047")
        ' 346 and 348 are taken here only when negative, flipped by Mínus. On the liability side,
        ' row 91 restricts 346 to positive balances but attaches 348 with the helper's defaults.
        VytvorDetailRiadkuUctZav(lRiadok, "346", "Sumarizácia účt.skupiny 346", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné)
        VytvorDetailRiadkuUctZav(lRiadok, "348", "Sumarizácia účt.skupiny 348", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné)
        lRiadok = VytvorRiadokUctZav(48, "    6.", 48, "Pohľadávky voči účastníkom združení  : 358 - 391AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r048")
        VytvorDetailRiadkuUctZav(lRiadok, "358", "Sumarizácia účt.skupiny 358")
        lRiadok = VytvorRiadokUctZav(49, "    7.", 49, "Spojovací účet pri združení  : 396 - 391AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r049")
        ' The settings here are the reverse of the other split groups: 396 counts on this asset
        ' row when positive, added as is. Row 94 takes it when negative, flipped by Mínus.
        VytvorDetailRiadkuUctZav(lRiadok, "396", "Sumarizácia účt.skupiny 396", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné)
        lRiadok = VytvorRiadokUctZav(50, "    8.", 50, "Iné pohľadávky : 335AÚ+373AÚ+375AÚ+378AÚ - 391AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r050")
        ' Of the four groups in the description, only 373 is restricted by sign (Plus, only when
        ' positive). 335, 375 and 378 use the helper's defaults.
        VytvorDetailRiadkuUctZav(lRiadok, "335", "Sumarizácia účt.skupiny 335")
        VytvorDetailRiadkuUctZav(lRiadok, "373", "Sumarizácia účt.skupiny 373", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné)
        VytvorDetailRiadkuUctZav(lRiadok, "375", "Sumarizácia účt.skupiny 375")
        VytvorDetailRiadkuUctZav(lRiadok, "378", "Sumarizácia účt.skupiny 378")
        ' Row 51 carries 915 and sums rows 52 through 56, the financial accounts.
        lRiadok = VytvorRiadokUctZav(51, " B.IV.", 915, "Finančné účty (r.052 až 056)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r051")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 52, 56, "Sumarizácia riadkov 052 až 056")
        lRiadok = VytvorRiadokUctZav(52, "B.IV.1.", 52, "Pokladnica : 211 + 213", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r052")
        VytvorDetailRiadkuUctZav(lRiadok, "211", "Sumarizácia účt.skupiny 211")
        VytvorDetailRiadkuUctZav(lRiadok, "213", "Sumarizácia účt.skupiny 213")
        ' Row 53 takes the whole 221 group along with 261. Row 54 below, whose description also
        ' cites 221, receives no detail.
        lRiadok = VytvorRiadokUctZav(53, "    2.", 53, "Bankové účty : 221AÚ + 261", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r053")
        VytvorDetailRiadkuUctZav(lRiadok, "221", "Sumarizácia účt.skupiny 221")
        VytvorDetailRiadkuUctZav(lRiadok, "261", "Sumarizácia účt.skupiny 261")
        ' Row 54 is created without any detail, so only the range sum of row 51 refers to it.
        lRiadok = VytvorRiadokUctZav(54, "    3.", 54, "Bankové účty s viazanosťou viac ako 1 rok: 221AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r054")
        lRiadok = VytvorRiadokUctZav(55, "    4.", 55, "Krátkodobý finančný majetok : 251 + 253 +255AÚ +256 +257 +291AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r055")
        VytvorDetailRiadkuUctZav(lRiadok, "251", "Sumarizácia účt.skupiny 251")
        VytvorDetailRiadkuUctZav(lRiadok, "253", "Sumarizácia účt.skupiny 253")
        VytvorDetailRiadkuUctZav(lRiadok, "255", "Sumarizácia účt.skupiny 255")
        VytvorDetailRiadkuUctZav(lRiadok, "256", "Sumarizácia účt.skupiny 256")
        VytvorDetailRiadkuUctZav(lRiadok, "257", "Sumarizácia účt.skupiny 257")
        VytvorDetailRiadkuUctZav(lRiadok, "291", "Sumarizácia účt.skupiny 291")
        ' Row 56 takes only 259 in the main column. No correction detail is attached to it.
        lRiadok = VytvorRiadokUctZav(56, "    5.", 56, "Obstaranie krátkodobého finančného majetku : 259 - 291AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r056")
        VytvorDetailRiadkuUctZav(lRiadok, "259", "Sumarizácia účt.skupiny 259")
        ' Row 57 carries 916 and sums rows 58 and 59. Row 60 then uses 916 as the third part of
        ' total assets.
        lRiadok = VytvorRiadokUctZav(57, " C.", 916, "Časové rozlíšenie spolu (r.058 až 059)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r057")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 58, 59, "Sumarizácia riadkov 058 až 059")
        lRiadok = VytvorRiadokUctZav(58, "  C.1", 58, "Náklady budúcich období : 381", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r058")
        VytvorDetailRiadkuUctZav(lRiadok, "381", "Sumarizácia účt.skupiny 381")
        lRiadok = VytvorRiadokUctZav(59, "   2.", 59, "Príjmy budúcich období : 385", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, cTeloSuv & "r059")
        VytvorDetailRiadkuUctZav(lRiadok, "385", "Sumarizácia účt.skupiny 385")
        ' Total assets: row 60 carries 990 and adds 909 (row 1), 930 (row 29) and 916 (row 57).
        ' Its path is written in full like row 29's.
        lRiadok = VytvorRiadokUctZav(60, "", 990, "Majetok spolu  (r.001 + 029 + 057)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r60")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 909, 909, "Sumarizácia riadkov 001(909)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 930, 930, "Sumarizácia riadkov 029(930)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 916, 916, "Sumarizácia riadkov 057(916)")
        ' Row 61 carries 995 and sums 931, 932, row 71 (referenced by its own number, 71) and 994
        ' (row 72). Row 72 is itself derived from total assets, which ties this total to the asset
        ' side; see row 104.
        lRiadok = VytvorRiadokUctZav(61, "A.", 995, "Vlastné imanie  (r.062 + 067 + 071 + 072)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r61")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 931, 931, "Sumarizácia riadkov 062(931)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 932, 932, "Sumarizácia riadkov 067(932)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 71, 71, "Sumarizácia riadkov 071(071)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 994, 994, "Sumarizácia riadkov 072(994)")
        ' Row 62 carries 931 and sums rows 63 through 66, the capital and fund rows.
        lRiadok = VytvorRiadokUctZav(62, " A.I.", 931, "Imanie a fondy (r.063 až 066)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r062")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 63, 66, "Sumarizácia riadkov 063 až 066")
        lRiadok = VytvorRiadokUctZav(63, " A.I.1.", 63, "Základné imanie : 411", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r063")
        VytvorDetailRiadkuUctZav(lRiadok, "411", "Sumarizácia účt.skupiny 411")
        lRiadok = VytvorRiadokUctZav(64, "   2.", 64, "Fondy tvorené podľa osobitných predpisov : 412", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r064")
        VytvorDetailRiadkuUctZav(lRiadok, "412", "Sumarizácia účt.skupiny 412")
        lRiadok = VytvorRiadokUctZav(65, "   3.", 65, "Fond reprodukcie : 413", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r065")
        VytvorDetailRiadkuUctZav(lRiadok, "413", "Sumarizácia účt.skupiny 413")
        lRiadok = VytvorRiadokUctZav(66, "   4.", 66, "Oceňovacie rozdiely z precenenia kapistálových účastín : 415", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r066")
        VytvorDetailRiadkuUctZav(lRiadok, "415", "Sumarizácia účt.skupiny 415")
        ' Row 67 carries 932 and sums rows 68 through 70.
        lRiadok = VytvorRiadokUctZav(67, " A.II.", 932, "Fondy tvorené zo zisku (r.068 až 070)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r067")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 68, 70, "Sumarizácia riadkov 068 až 070")
        lRiadok = VytvorRiadokUctZav(68, " A.II.1.", 68, "Rezervný fond : 421", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r068")
        VytvorDetailRiadkuUctZav(lRiadok, "421", "Sumarizácia účt.skupiny 421")
        lRiadok = VytvorRiadokUctZav(69, "  2.", 69, "Fondy tvorené zo zisku : 423", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r069")
        VytvorDetailRiadkuUctZav(lRiadok, "423", "Sumarizácia účt.skupiny 423")
        lRiadok = VytvorRiadokUctZav(70, "  3.", 70, "Ostatné fondy : 427", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r070")
        VytvorDetailRiadkuUctZav(lRiadok, "427", "Sumarizácia účt.skupiny 427")
        ' Unlike the other equity subtotals, row 71 keeps its own number 71 as its reference. It
        ' takes 428 directly, and rows 61 and 72 reference it as 71 to 71.
        lRiadok = VytvorRiadokUctZav(71, "A.III.", 71, "Nevysporiadaný výsledok hospodárenia minulých rokov : +/- 428", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r071")
        VytvorDetailRiadkuUctZav(lRiadok, "428", "Sumarizácia účt.skupiny 428")
        ' The current-period result is not read from an account. It is a balancing figure: 990
        ' minus 931, 932, 71, 949 and 945. With assets 1,000, 931 = 300, 932 = 50, row 71 = -20,
        ' 949 = 400 and 945 = 30, the result is 1,000 - 300 - 50 + 20 - 400 - 30 = 240.
        lRiadok = VytvorRiadokUctZav(72, "A.IV.", 994, "Výsledok hospodárenia za účt. obdobie  (r.060 -062-067-071-073-100)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r72")
        ' 990 is added with the default function. The five following details all pass
        ' eFunkcia.Mínus, which is what makes this a difference rather than a sum.
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 990, 990, "Sumarizácia riadkov 060(990)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 931, 931, "Sumarizácia riadkov 062(931)", eFunkcia.Mínus)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 932, 932, "Sumarizácia riadkov 067(932)", eFunkcia.Mínus)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 71, 71, "Sumarizácia riadkov 071(071)", eFunkcia.Mínus)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 949, 949, "Sumarizácia riadkov 073(949)", eFunkcia.Mínus)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 945, 945, "Sumarizácia riadkov 100(945)", eFunkcia.Mínus)
        ' Row 73 carries 949 and sums the four liability subtotals 941 to 944 by single-number
        ' references. Both row 72 and row 104 reference 949.
        lRiadok = VytvorRiadokUctZav(73, "B.", 949, "Záväzky  (r.074 + 078 + 086 + 096)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r73")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 941, 941, "Sumarizácia riadkov 074(941)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 942, 942, "Sumarizácia riadkov 078(942)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 943, 943, "Sumarizácia riadkov 086(943)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 944, 944, "Sumarizácia riadkov 096(944)")
        ' Row 74 carries 941 and sums rows 75 to 77, the reserve rows created next.
        lRiadok = VytvorRiadokUctZav(74, " B.I.1.", 941, "Rezervy (r.075 až 077)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r074")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 75, 77, "Sumarizácia riadkov 075 až 077")
        lRiadok = VytvorRiadokUctZav(75, "  2.", 75, "Rezervy zákonné : 451AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r075")
        VytvorDetailRiadkuUctZav(lRiadok, "451", "Sumarizácia účt.skupiny 451AÚ")
        lRiadok = VytvorRiadokUctZav(76, "  3.", 76, "Ostatné rezervy : 459AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r076")
        VytvorDetailRiadkuUctZav(lRiadok, "459", "Sumarizácia účt.skupiny 459AÚ")
        ' Group 323 goes to row 77 here. Row 87 below names its groups one by one and leaves 323
        ' out, so the group is not counted twice.
        lRiadok = VytvorRiadokUctZav(77, "  4.", 77, "Krátkodobé rezervy : 323", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r077")
        VytvorDetailRiadkuUctZav(lRiadok, "323", "Sumarizácia účt.skupiny 323")
        ' Row 78 carries 942 and sums rows 79 through 85. Each of these takes one group with
        ' default options.
        lRiadok = VytvorRiadokUctZav(78, " B.II.", 942, "Dlhodobé záväzky (r.079 až 085)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r078")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 79, 85, "Sumarizácia riadkov 079 až 085")
        lRiadok = VytvorRiadokUctZav(79, "B.II.1.", 79, "Záväzky zo sociálneho fondu : 472", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r079")
        VytvorDetailRiadkuUctZav(lRiadok, "472", "Sumarizácia účt.skupiny 472")
        lRiadok = VytvorRiadokUctZav(80, "  2.", 80, "Vydané dlhopisy : 473", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r080")
        VytvorDetailRiadkuUctZav(lRiadok, "473", "Sumarizácia účt.skupiny 473")
        lRiadok = VytvorRiadokUctZav(81, "  3.", 81, "Záväzky z nájmu : 474", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r081")
        VytvorDetailRiadkuUctZav(lRiadok, "474", "Sumarizácia účt.skupiny 474")
        lRiadok = VytvorRiadokUctZav(82, "  4.", 82, "Dlhodobé prijaté preddavky : 475", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r082")
        VytvorDetailRiadkuUctZav(lRiadok, "475", "Sumarizácia účt.skupiny 475")
        lRiadok = VytvorRiadokUctZav(83, "  5.", 83, "Dlhodobé nevyfakturované dodávky : 476AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r083")
        VytvorDetailRiadkuUctZav(lRiadok, "476", "Sumarizácia účt.skupiny 476")
        lRiadok = VytvorRiadokUctZav(84, "  6.", 84, "Dlhodobé zmenky na úhradu : 478", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r084")
        VytvorDetailRiadkuUctZav(lRiadok, "478", "Sumarizácia účt.skupiny 478")
        lRiadok = VytvorRiadokUctZav(85, "  7.", 85, "Ostatné dlhodobé záväzky : 479", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r085")
        VytvorDetailRiadkuUctZav(lRiadok, "479", "Sumarizácia účt.skupiny 479")
        ' Row 86 carries 943 and sums rows 87 through 95, the short-term liabilities.
        lRiadok = VytvorRiadokUctZav(86, " B.III.", 943, "Krátkodobé záväzky (r.087 až 095)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r086")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 87, 95, "Sumarizácia riadkov 087 až 095")
        ' The groups from 321 to 326 are listed individually so that 323 can be skipped. Adding a
        ' group to this row means adding another call here, because no range form exists for
        ' account groups.
        lRiadok = VytvorRiadokUctZav(87, "B.III.1.", 87, "Záväzky z obchodného styku : 321 až 326 okrem 323", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r087")
        VytvorDetailRiadkuUctZav(lRiadok, "321", "Sumarizácia účt.skupiny 321")
        VytvorDetailRiadkuUctZav(lRiadok, "322", "Sumarizácia účt.skupiny 322")
        VytvorDetailRiadkuUctZav(lRiadok, "324", "Sumarizácia účt.skupiny 324")
        VytvorDetailRiadkuUctZav(lRiadok, "325", "Sumarizácia účt.skupiny 325")
        VytvorDetailRiadkuUctZav(lRiadok, "326", "Sumarizácia účt.skupiny 326")
        ' Besides 331 from the description, this row also takes 333 with default options.
        lRiadok = VytvorRiadokUctZav(88, "  2.", 88, "Záväzky voči zamestnancom : 331", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r088")
        VytvorDetailRiadkuUctZav(lRiadok, "331", "Sumarizácia účt.skupiny 331")
        VytvorDetailRiadkuUctZav(lRiadok, "333", "Sumarizácia účt.skupiny 333")
        lRiadok = VytvorRiadokUctZav(89, "  3.", 89, "Zúčtovanie so Sociálnou a zdravotnými poisťovňami : 336", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r089")
        ' Liability half of the 336 split: the balance counts here only when positive, with Plus.
        ' Row 45 handles the negative case.
        VytvorDetailRiadkuUctZav(lRiadok, "336", "Sumarizácia účt.skupiny 336", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné)
        lRiadok = VytvorRiadokUctZav(90, "  4.", 90, "Daňové záväzky : 341 až 345", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r090")
        ' Positive balances of 341 to 345 land here. Row 46 takes the negative balances of the
        ' same groups.
        VytvorDetailRiadkuUctZav(lRiadok, "341", "Sumarizácia účt.skupiny 341", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné)
        VytvorDetailRiadkuUctZav(lRiadok, "342", "Sumarizácia účt.skupiny 342", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné)
        VytvorDetailRiadkuUctZav(lRiadok, "343", "Sumarizácia účt.skupiny 343", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné)
        VytvorDetailRiadkuUctZav(lRiadok, "344", "Sumarizácia účt.skupiny 344", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné)
        VytvorDetailRiadkuUctZav(lRiadok, "345", "Sumarizácia účt.skupiny 345", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné)
        lRiadok = VytvorRiadokUctZav(91, "  5.", 91, "Záväzky k štátnemu rozpočtu a k územnej správe : 346 + 348", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r091")
        VytvorDetailRiadkuUctZav(lRiadok, "346", "Sumarizácia účt.skupiny 346", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné)
        ' 346 is restricted to positive balances, but 348 uses the helper's defaults, so no sign
        ' condition is set for it on this row.
        VytvorDetailRiadkuUctZav(lRiadok, "348", "Sumarizácia účt.skupiny 348")
        lRiadok = VytvorRiadokUctZav(92, "  6.", 92, "Záväzky z nesplatených cenných papierov a vkladov : 367", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r092")
        VytvorDetailRiadkuUctZav(lRiadok, "367", "Sumarizácia účt.skupiny 367")
        lRiadok = VytvorRiadokUctZav(93, "  7.", 93, "Záväzky voči účastníkom združení : 368", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r093")
        VytvorDetailRiadkuUctZav(lRiadok, "368", "Sumarizácia účt.skupiny 368")
        lRiadok = VytvorRiadokUctZav(94, "  8.", 94, "Spojovací účet pri združení : 396", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r094")
        ' Liability half of the 396 split: only negative balances, flipped by Mínus. Row 49 takes
        ' the positive ones.
        VytvorDetailRiadkuUctZav(lRiadok, "396", "Sumarizácia účt.skupiny 396", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné)
        ' Of the groups in the description, only 379 is attached to row 95.
        lRiadok = VytvorRiadokUctZav(95, "  9.", 95, "Ostatné záväzky : 379+373aú+474aú+476aú+479aú", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r095")
        VytvorDetailRiadkuUctZav(lRiadok, "379", "Sumarizácia účt.skupiny 379")
        ' Row 96 carries 944 and sums rows 97 through 99, the bank loans and borrowings.
        lRiadok = VytvorRiadokUctZav(96, " B.IV.", 944, "Bankové úvery a iné výpomoci a pôžičky (r.097 až 099)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r096")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 97, 99, "Sumarizácia riadkov 097 až 099")
        lRiadok = VytvorRiadokUctZav(97, "B.IV.1.", 97, "Dlhodobé bankové úvery : 461", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r097")
        VytvorDetailRiadkuUctZav(lRiadok, "461", "Sumarizácia účt.skupiny 461")
        ' Row 98 takes 231 and 232. The 461 group from the description is attached in full to row
        ' 97 above.
        lRiadok = VytvorRiadokUctZav(98, "  2.", 98, "Bežné bankové úvery : 231 + 232 + 461AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r098")
        VytvorDetailRiadkuUctZav(lRiadok, "231", "Sumarizácia účt.skupiny 231")
        VytvorDetailRiadkuUctZav(lRiadok, "232", "Sumarizácia účt.skupiny 232")
        lRiadok = VytvorRiadokUctZav(99, "  3.", 99, "Prijaté krátkodobé finančné výpomoci : 241 + 249", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r099")
        VytvorDetailRiadkuUctZav(lRiadok, "241", "Sumarizácia účt.skupiny 241")
        VytvorDetailRiadkuUctZav(lRiadok, "249", "Sumarizácia účt.skupiny 249")
        ' Row 100 carries 945 and sums rows 101 to 103. Rows 72 and 104 both reference 945.
        lRiadok = VytvorRiadokUctZav(100, " C.", 945, "Časové rozlíšenie spolu (r.101 až 103)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r100")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 101, 103, "Sumarizácia riadkov 101 až 103")
        lRiadok = VytvorRiadokUctZav(101, "C.I.1.", 101, "Výdavky budúcich období : 383", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r101")
        VytvorDetailRiadkuUctZav(lRiadok, "383", "Sumarizácia účt.skupiny 383")
        ' Row 102 receives no detail. lRiadok is reassigned to row 103 on the next line, so the
        ' single 384 detail that follows attaches to row 103.
        lRiadok = VytvorRiadokUctZav(102, "  2.", 102, "Výnosy budúcich období krátkodobé: 384AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r102")
        lRiadok = VytvorRiadokUctZav(103, "  3.", 103, "Výnosy budúcich období dlhodobé: 384AÚ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, cTeloSuv & "r103")
        VytvorDetailRiadkuUctZav(lRiadok, "384", "Sumarizácia účt.skupiny 384")
        ' Row 104 carries 998 and adds 995, 949 and 945. Since 995 includes 994 = 990 - 931 - 932
        ' - 71 - 949 - 945, the sum reduces to 990, so this total always equals row 60 whatever
        ' the account balances are.
        lRiadok = VytvorRiadokUctZav(104, "", 998, "Spolu vlastné imane, záväzky a účty časového rozlíšenia  (r.061 + 073 + 100)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r104")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 995, 995, "Sumarizácia riadkov 061(995)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 949, 949, "Sumarizácia riadkov 073(949)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 945, 945, "Sumarizácia riadkov 100(945)")
        ' Income statement: row numbers restart at 1 and the label column holds the account group
        ' code. Reference numbers equal the row numbers, targets use cTeloVyk with a two-digit
        ' suffix, and each row takes a single group with default options.
        lRiadok = VytvorRiadokUctZav(1, "501", 1, "Spotreba materiálu", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r01")
        VytvorDetailRiadkuUctZav(lRiadok, "501", "Sumarizácia účt.skupiny 501")
        lRiadok = VytvorRiadokUctZav(2, "502", 2, "Spotreba energie", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r02")
        VytvorDetailRiadkuUctZav(lRiadok, "502", "Sumarizácia účt.skupiny 502")
        lRiadok = VytvorRiadokUctZav(3, "504", 3, "Predaný tovar", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r03")
        VytvorDetailRiadkuUctZav(lRiadok, "504", "Sumarizácia účt.skupiny 504")
        lRiadok = VytvorRiadokUctZav(4, "511", 4, "Opravy a udržiavanie", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r04")
        VytvorDetailRiadkuUctZav(lRiadok, "511", "Sumarizácia účt.skupiny 511")
        lRiadok = VytvorRiadokUctZav(5, "512", 5, "Cestovné", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r05")
        VytvorDetailRiadkuUctZav(lRiadok, "512", "Sumarizácia účt.skupiny 512")
        lRiadok = VytvorRiadokUctZav(6, "513", 6, "Náklady na reprezentáciu", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r06")
        VytvorDetailRiadkuUctZav(lRiadok, "513", "Sumarizácia účt.skupiny 513")
        lRiadok = VytvorRiadokUctZav(7, "518", 7, "Ostatné služby", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r07")
        VytvorDetailRiadkuUctZav(lRiadok, "518", "Sumarizácia účt.skupiny 518")
        lRiadok = VytvorRiadokUctZav(8, "521", 8, "Mzdové náklady", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r08")
        VytvorDetailRiadkuUctZav(lRiadok, "521", "Sumarizácia účt.skupiny 521")
        lRiadok = VytvorRiadokUctZav(9, "524", 9, "Zákonné sociálne a zdravotné poistenie", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r09")
        VytvorDetailRiadkuUctZav(lRiadok, "524", "Sumarizácia účt.skupiny 524")
        lRiadok = VytvorRiadokUctZav(10, "525", 10, "Ostatné sociálne poistenie", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r10")
        VytvorDetailRiadkuUctZav(lRiadok, "525", "Sumarizácia účt.skupiny 525")
        lRiadok = VytvorRiadokUctZav(11, "527", 11, "Zákonné sociálne náklady", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r11")
        VytvorDetailRiadkuUctZav(lRiadok, "527", "Sumarizácia účt.skupiny 527")
        lRiadok = VytvorRiadokUctZav(12, "528", 12, "Ostatné sociálne náklady", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r12")
        VytvorDetailRiadkuUctZav(lRiadok, "528", "Sumarizácia účt.skupiny 528")
        lRiadok = VytvorRiadokUctZav(13, "531", 13, "Daň z motorových vozidiel", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r13")
        VytvorDetailRiadkuUctZav(lRiadok, "531", "Sumarizácia účt.skupiny 531")
        lRiadok = VytvorRiadokUctZav(14, "532", 14, "Daň z nehnuteľnosti", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r14")
        VytvorDetailRiadkuUctZav(lRiadok, "532", "Sumarizácia účt.skupiny 532")
        lRiadok = VytvorRiadokUctZav(15, "538", 15, "Ostatné dane a poplatky", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r15")
        VytvorDetailRiadkuUctZav(lRiadok, "538", "Sumarizácia účt.skupiny 538")
        lRiadok = VytvorRiadokUctZav(16, "541", 16, "Zmluvné pokuty a penále", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r16")
        VytvorDetailRiadkuUctZav(lRiadok, "541", "Sumarizácia účt.skupiny 541")
        lRiadok = VytvorRiadokUctZav(17, "542", 17, "Ostatné pokuty a penále", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r17")
        VytvorDetailRiadkuUctZav(lRiadok, "542", "Sumarizácia účt.skupiny 541")
        lRiadok = VytvorRiadokUctZav(18, "543", 18, "Odpísané pohľadávky", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r18")
        VytvorDetailRiadkuUctZav(lRiadok, "543", "Sumarizácia účt.skupiny 543")
        lRiadok = VytvorRiadokUctZav(19, "544", 19, "Úroky", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r19")
        VytvorDetailRiadkuUctZav(lRiadok, "544", "Sumarizácia účt.skupiny 544")
        lRiadok = VytvorRiadokUctZav(20, "545", 20, "Kurzové straty", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r20")
        VytvorDetailRiadkuUctZav(lRiadok, "545", "Sumarizácia účt.skupiny 545")
        lRiadok = VytvorRiadokUctZav(21, "546", 21, "Dary", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r21")
        VytvorDetailRiadkuUctZav(lRiadok, "546", "Sumarizácia účt.skupiny 546")
        lRiadok = VytvorRiadokUctZav(22, "547", 22, "Osobitné náklady", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r22")
        VytvorDetailRiadkuUctZav(lRiadok, "547", "Sumarizácia účt.skupiny 547")
        lRiadok = VytvorRiadokUctZav(23, "548", 23, "Manká a škody", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r23")
        VytvorDetailRiadkuUctZav(lRiadok, "548", "Sumarizácia účt.skupiny 548")
        lRiadok = VytvorRiadokUctZav(24, "549", 24, "Iné ostatné náklady", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r24")
        VytvorDetailRiadkuUctZav(lRiadok, "549", "Sumarizácia účt.skupiny 549")
        ' Rows 25 to 37 continue the one-group-per-row pattern. A new expense group placed with a
        ' reference number from 1 to 37 would be picked up by row 38's range automatically.
        lRiadok = VytvorRiadokUctZav(25, "551", 25, "Odpisy dlhodobého nehmotného a hmotného majetku", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r25")
        VytvorDetailRiadkuUctZav(lRiadok, "551", "Sumarizácia účt.skupiny 551")
        lRiadok = VytvorRiadokUctZav(26, "552", 26, "Zostatková hodnota predaného dlhodobého hmot a nehmot. majetku", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r26")
        VytvorDetailRiadkuUctZav(lRiadok, "552", "Sumarizácia účt.skupiny 552")
        lRiadok = VytvorRiadokUctZav(27, "553", 27, "Predané cenné papiere", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r27")
        VytvorDetailRiadkuUctZav(lRiadok, "553", "Sumarizácia účt.skupiny 553")
        lRiadok = VytvorRiadokUctZav(28, "554", 28, "Predaný materiál", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r28")
        VytvorDetailRiadkuUctZav(lRiadok, "554", "Sumarizácia účt.skupiny 554")
        lRiadok = VytvorRiadokUctZav(29, "555", 29, "Náklady na krátkodobý finančný majetok", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r29")
        VytvorDetailRiadkuUctZav(lRiadok, "555", "Sumarizácia účt.skupiny 555")
        lRiadok = VytvorRiadokUctZav(30, "556", 30, "Tvorba fondov", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r30")
        VytvorDetailRiadkuUctZav(lRiadok, "556", "Sumarizácia účt.skupiny 556")
        lRiadok = VytvorRiadokUctZav(31, "557", 31, "Náklady na precenenie cenných papierov", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r31")
        VytvorDetailRiadkuUctZav(lRiadok, "557", "Sumarizácia účt.skupiny 557")
        lRiadok = VytvorRiadokUctZav(32, "558", 32, "Tvorba a zúčtovanie opravných položiek", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r32")
        VytvorDetailRiadkuUctZav(lRiadok, "558", "Sumarizácia účt.skupiny 558")
        lRiadok = VytvorRiadokUctZav(33, "561", 33, "Poskytnuté príspevky organizačným zložkám", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r33")
        VytvorDetailRiadkuUctZav(lRiadok, "561", "Sumarizácia účt.skupiny 561")
        lRiadok = VytvorRiadokUctZav(34, "562", 34, "Poskytnuté príspevky iným účtovným jednotkám", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r34")
        VytvorDetailRiadkuUctZav(lRiadok, "562", "Sumarizácia účt.skupiny 562")
        lRiadok = VytvorRiadokUctZav(35, "563", 35, "Poskytnuté príspevky fyzickým osobám", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r35")
        VytvorDetailRiadkuUctZav(lRiadok, "563", "Sumarizácia účt.skupiny 563")
        lRiadok = VytvorRiadokUctZav(36, "565", 36, "Poskytnuté príspevky z podielu zaplatenej dane", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r36")
        VytvorDetailRiadkuUctZav(lRiadok, "565", "Sumarizácia účt.skupiny 565")
        lRiadok = VytvorRiadokUctZav(37, "567", 37, "Poskytnuté príspevky z verejnej zbierky", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r37")
        VytvorDetailRiadkuUctZav(lRiadok, "567", "Sumarizácia účt.skupiny 567")
        ' Row 38 carries 131, which is outside the range 1 to 37 that it sums, so it never
        ' includes itself. Row 75 references it by 131.
        lRiadok = VytvorRiadokUctZav(38, "", 131, "Účtovná trieda 5 spolu (r01 až r37)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Náklady, cTeloVyk & "r38")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 1, 37, "Sumarizácia riadkov 01 až 37")
        ' Revenue rows use eUctZavZaradenie.Výnosy and reference numbers from 39 upward, which
        ' fall inside row 74's range 39 to 73.
        lRiadok = VytvorRiadokUctZav(39, "601", 39, "Tržby za vlastné výrobky", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r39")
        VytvorDetailRiadkuUctZav(lRiadok, "601", "Sumarizácia účt.skupiny 601")
        lRiadok = VytvorRiadokUctZav(40, "602", 40, "Tržby z predaja služieb", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r40")
        VytvorDetailRiadkuUctZav(lRiadok, "602", "Sumarizácia účt.skupiny 602")
        lRiadok = VytvorRiadokUctZav(41, "604", 41, "Tržby za predaný tovar", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r41")
        VytvorDetailRiadkuUctZav(lRiadok, "604", "Sumarizácia účt.skupiny 604")
        lRiadok = VytvorRiadokUctZav(42, "611", 42, "Zmena stavu zásob nedokončenej výroby", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r42")
        VytvorDetailRiadkuUctZav(lRiadok, "611", "Sumarizácia účt.skupiny 611")
        lRiadok = VytvorRiadokUctZav(43, "612", 43, "Zmena stavu zásob polotovarov", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r43")
        VytvorDetailRiadkuUctZav(lRiadok, "612", "Sumarizácia účt.skupiny 612")
        lRiadok = VytvorRiadokUctZav(44, "613", 44, "Zmena stavu zásob výrobkov", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r44")
        VytvorDetailRiadkuUctZav(lRiadok, "613", "Sumarizácia účt.skupiny 613")
        lRiadok = VytvorRiadokUctZav(45, "614", 45, "Zmena stavu zásob zvierat", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r45")
        VytvorDetailRiadkuUctZav(lRiadok, "614", "Sumarizácia účt.skupiny 614")
        lRiadok = VytvorRiadokUctZav(46, "621", 46, "Aktivácia materiálu a tovaru", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r46")
        VytvorDetailRiadkuUctZav(lRiadok, "621", "Sumarizácia účt.skupiny 621")
        lRiadok = VytvorRiadokUctZav(47, "622", 47, "Aktivácia vnútroorganizačných služieb", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r47")
        VytvorDetailRiadkuUctZav(lRiadok, "622", "Sumarizácia účt.skupiny 622")
        lRiadok = VytvorRiadokUctZav(48, "623", 48, "Aktivácia dlhodobého nehmotného majetku", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r48")
        VytvorDetailRiadkuUctZav(lRiadok, "623", "Sumarizácia účt.skupiny 623")
        lRiadok = VytvorRiadokUctZav(49, "624", 49, "Aktivácia dlhodobého hmotného majetku", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r49")
        VytvorDetailRiadkuUctZav(lRiadok, "624", "Sumarizácia účt.skupiny 624")
        lRiadok = VytvorRiadokUctZav(50, "641", 50, "Zmluvné pokuty a penále", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r50")
        VytvorDetailRiadkuUctZav(lRiadok, "641", "Sumarizácia účt.skupiny 641")
        lRiadok = VytvorRiadokUctZav(51, "642", 51, "Ostatné pokuty a penále", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r51")
        VytvorDetailRiadkuUctZav(lRiadok, "642", "Sumarizácia účt.skupiny 642")
        lRiadok = VytvorRiadokUctZav(52, "643", 53, "Platby za odpísané pohľadávky", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r52")
        VytvorDetailRiadkuUctZav(lRiadok, "643", "Sumarizácia účt.skupiny 643")
        lRiadok = VytvorRiadokUctZav(53, "644", 53, "Úroky", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r53")
        VytvorDetailRiadkuUctZav(lRiadok, "644", "Sumarizácia účt.skupiny 644")
        lRiadok = VytvorRiadokUctZav(54, "645", 54, "Kurzové zisky", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r54")
        VytvorDetailRiadkuUctZav(lRiadok, "645", "Sumarizácia účt.skupiny 645")
        lRiadok = VytvorRiadokUctZav(55, "646", 55, "Prijaté dary", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r55")
        VytvorDetailRiadkuUctZav(lRiadok, "646", "Sumarizácia účt.skupiny 646")
        lRiadok = VytvorRiadokUctZav(56, "647", 56, "Osobitné výnosy", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r56")
        VytvorDetailRiadkuUctZav(lRiadok, "647", "Sumarizácia účt.skupiny 647")
        lRiadok = VytvorRiadokUctZav(57, "648", 57, "Zákonné poplatky", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r57")
        VytvorDetailRiadkuUctZav(lRiadok, "648", "Sumarizácia účt.skupiny 648")
        lRiadok = VytvorRiadokUctZav(58, "649", 58, "Iné ostatné výnosy", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r58")
        VytvorDetailRiadkuUctZav(lRiadok, "649", "Sumarizácia účt.skupiny 649")
        lRiadok = VytvorRiadokUctZav(59, "651", 59, "Tržby z predaja dlhodobého nehmot. a hmot. majetku", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r59")
        VytvorDetailRiadkuUctZav(lRiadok, "651", "Sumarizácia účt.skupiny 651")
        lRiadok = VytvorRiadokUctZav(60, "652", 60, "Výnosy z dlhodobého finančného majetku", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r60")
        VytvorDetailRiadkuUctZav(lRiadok, "652", "Sumarizácia účt.skupiny 652")
        lRiadok = VytvorRiadokUctZav(61, "653", 61, "Tržby z predaja cenných papierov a podielov", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r61")
        VytvorDetailRiadkuUctZav(lRiadok, "653", "Sumarizácia účt.skupiny 653")
        lRiadok = VytvorRiadokUctZav(62, "654", 62, "Tržby z predaja materiálu", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r62")
        VytvorDetailRiadkuUctZav(lRiadok, "654", "Sumarizácia účt.skupiny 654")
        lRiadok = VytvorRiadokUctZav(63, "655", 63, "Výnosy z krátkodobého finančného majetku", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r63")
        VytvorDetailRiadkuUctZav(lRiadok, "655", "Sumarizácia účt.skupiny 655")
        lRiadok = VytvorRiadokUctZav(64, "656", 64, "Výnosy z použitia fondu", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r64")
        VytvorDetailRiadkuUctZav(lRiadok, "656", "Sumarizácia účt.skupiny 656")
        lRiadok = VytvorRiadokUctZav(65, "657", 65, "Výnosy z precenenia cenných papierov", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r65")
        VytvorDetailRiadkuUctZav(lRiadok, "657", "Sumarizácia účt.skupiny 657")
        lRiadok = VytvorRiadokUctZav(66, "658", 66, "Výnosy z nájmu majetku", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r66")
        VytvorDetailRiadkuUctZav(lRiadok, "658", "Sumarizácia účt.skupiny 658")
        lRiadok = VytvorRiadokUctZav(67, "661", 67, "Prijaté príspevky od organizačných zložiek", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r67")
        VytvorDetailRiadkuUctZav(lRiadok, "661", "Sumarizácia účt.skupiny 661")
        lRiadok = VytvorRiadokUctZav(68, "662", 68, "Prijaté príspevky od právnických osôb", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r68")
        VytvorDetailRiadkuUctZav(lRiadok, "662", "Sumarizácia účt.skupiny 662")
        lRiadok = VytvorRiadokUctZav(69, "663", 69, "Prijaté príspevky od fyzických osôb", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r69")
        VytvorDetailRiadkuUctZav(lRiadok, "663", "Sumarizácia účt.skupiny 663")
        lRiadok = VytvorRiadokUctZav(70, "664", 70, "Prijaté členské príspevky", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r70")
        VytvorDetailRiadkuUctZav(lRiadok, "664", "Sumarizácia účt.skupiny 664")
        lRiadok = VytvorRiadokUctZav(71, "665", 71, "Príspevky z podielu zaplatenej dane", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r71")
        VytvorDetailRiadkuUctZav(lRiadok, "665", "Sumarizácia účt.skupiny 665")
        lRiadok = VytvorRiadokUctZav(72, "667", 72, "Prijaté príspevky z verejných zbierok", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r72")
        VytvorDetailRiadkuUctZav(lRiadok, "667", "Sumarizácia účt.skupiny 667")
        lRiadok = VytvorRiadokUctZav(73, "691", 73, "Dotácie", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r73")
        VytvorDetailRiadkuUctZav(lRiadok, "691", "Sumarizácia účt.skupiny 691")
        ' Row 74 carries 158 and sums reference numbers 39 through 73. Its own number, and those
        ' of rows 75 to 78, lie outside that range.
        lRiadok = VytvorRiadokUctZav(74, "", 158, "Účtovná trieda 6 spolu (r39 až r73)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r74")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 39, 73, "Sumarizácia riadkov 39 až 73")
        ' Pre-tax result is 158 minus 131. With a class 6 total of 12,000 and a class 5 total of
        ' 9,500, row 75 = 2,500.
        lRiadok = VytvorRiadokUctZav(75, "", 159, "Výsledok hospodárenia pred zdanením (r74 - r38)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r75")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 158, 158, "Riadok 74 (158)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 131, 131, "Riadok 38 (131)", eFunkcia.Mínus)
        ' Tax rows 76 and 77 keep reference numbers 76 and 77, outside both 1 to 37 and 39 to 73.
        ' Their groups therefore enter neither class total and are subtracted only in row 78.
        lRiadok = VytvorRiadokUctZav(76, "591", 76, "Daň z príjmov", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r76")
        VytvorDetailRiadkuUctZav(lRiadok, "591", "Sumarizácia účt.skupiny 591")
        lRiadok = VytvorRiadokUctZav(77, "595", 77, "Dodatočné odvody dane z príjmov", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r77")
        VytvorDetailRiadkuUctZav(lRiadok, "595", "Sumarizácia účt.skupiny 595")
        ' Post-tax result: 159 minus rows 76 and 77. Continuing the example, 2,500 - 400 - 0 =
        ' 2,100. The numbers 76 and 77 here are those given to the two tax rows just above.
        lRiadok = VytvorRiadokUctZav(78, "", 162, "Výsledok hospodárenia po zdanení (r75 - r76 - r77)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výnosy, cTeloVyk & "r78")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 159, 159, "Riadok 75 (159)")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 76, 76, "Riadok 76 ", eFunkcia.Mínus)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 77, 77, "Riadok 77", eFunkcia.Mínus)
    End Sub


End Class

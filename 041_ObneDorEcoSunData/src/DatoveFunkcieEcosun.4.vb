' Fills the tDmvSadzba code table with rate rows. Each row carries a base amount, lower and upper
' bounds for engine volume, weight and axle count, a TahacNaves flag and a validity date. Every
' row goes through the TabulkaCiselnika built at the start with PridajRiadok, and some rows then
' get a PridajEnum call that sets TypVozidla and, for later rows, TypHnacichNaprav by repeating
' the row's PoradoveCislo as the key. After all rows are added, a second unit of work runs
' engine-specific SQL that replaces nulls left in those two columns, so the updates must stay
' after the rows.
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieEcosun


    ''' <summary>
    ''' Takes the application data from which both the code table and the unit of work for the
    ''' closing updates are built; the method returns nothing, and its whole effect goes through
    ''' those two objects.
    ''' </summary>
    Public Shared Sub VytvorDmvSadzba(lAplikaciaData As AplikaciaData)
        ' The column names fix how each string array below is read: position 0 PoradoveCislo, 1
        ' PopisSadzby, 2 SadzbaZakladna, 3–4 the ObjemMotora bounds, 5–6 the HmotnostVozidla
        ' bounds, 7–8 the PocetNaprav bounds, 9 TahacNaves, 10 DatumPlatnosti. Every row below
        ' passes eleven values in that order, so adding or moving a column means editing every
        ' row. This table gets its own UnitOfWorkEcoSun, a different instance from the one opened
        ' for the closing updates.
        Dim lTableComboData As New TabulkaCiselnika(lAplikaciaData, True, New String() {"PoradoveCislo", "PopisSadzby", "SadzbaZakladna", "ObjemMotoraOd", "ObjemMotoraDo", "HmotnostVozidlaOd", "HmotnostVozidlaDo", "PocetNapravOd", "PocetNapravDo", "TahacNaves", "DatumPlatnosti"}, GetType(tDmvSadzba), New UnitOfWorkEcoSun(lAplikaciaData))

        ' Row 0 has a zero amount and zero in every range column. Values are strings: amounts and
        ' bounds use a comma as decimal separator ("00,0"), and the date is written
        ' day.month.year. The key "0" in PridajEnum repeats this row's PoradoveCislo, so
        ' renumbering a row means changing both calls on its line.
        lTableComboData.PridajRiadok({"0", "Oslobodené", "00,0", "0,00", "00,00", "0,00", "0,00", "0", "0", "False", "01.01.1900"}, 1) : lTableComboData.PridajEnum("0", "TypVozidla", 1)

        ' Rows 1–7 are engine-volume bands with TypVozidla 1; only the ObjemMotora columns are
        ' filled and the weight and axle columns stay zero. Their integer bounds don't touch: row
        ' 1 ends at 150 and row 2 starts at 151, so a volume of 150 lies only in row 1 and 151
        ' only in row 2.
        lTableComboData.PridajRiadok({"1", "Do 150 m3", "50,0", "0,00", "150,00", "0,00", "0,00", "0", "0", "False", "01.01.1900"}, 1) : lTableComboData.PridajEnum("1", "TypVozidla", 1)
        ' From this row on, the volume bounds are written without decimals ("151", "900"), while
        ' row 1 uses "0,00" and "150,00"; both forms carry the same comma-decimal convention.
        lTableComboData.PridajRiadok({"2", "Nad 150 do 900 m3", "62,00", "151", "900", "0", "0", "0", "0", "False", "01.01.1900"}, 1) : lTableComboData.PridajEnum("2", "TypVozidla", 1)
        lTableComboData.PridajRiadok({"3", "Nad 900 do 1200 m3", "80,00", "901", "1200", "0", "0", "0", "0", "False", "01.01.1900"}, 1) : lTableComboData.PridajEnum("3", "TypVozidla", 1)
        lTableComboData.PridajRiadok({"4", "Nad 1200 do 1500 m3", "115,00", "1201", "1500", "0", "0", "0", "0", "False", "01.01.1900"}, 1) : lTableComboData.PridajEnum("4", "TypVozidla", 1)
        lTableComboData.PridajRiadok({"5", "Nad 1500 do 2000 m3", "148,00", "1501", "2000", "0", "0", "0", "0", "False", "01.01.1900"}, 1) : lTableComboData.PridajEnum("5", "TypVozidla", 1)
        lTableComboData.PridajRiadok({"6", "Nad 2000 do 3000 m3", "180,00", "2001", "3000", "0", "0", "0", "0", "False", "01.01.1900"}, 1) : lTableComboData.PridajEnum("6", "TypVozidla", 1)
        ' The top volume band has no real ceiling in its label ("Nad 3000"), so 9999 is written as
        ' its upper bound.
        lTableComboData.PridajRiadok({"7", "Nad 3000 m3", "218,00", "3001", "9999", "0", "0", "0", "0", "False", "01.01.1900"}, 1) : lTableComboData.PridajEnum("7", "TypVozidla", 1)

        ' Rows 8–24 are weight bands for one to two axles with TahacNaves "False". Only rows 8–10
        ' get an explicit TypVozidla of 0. Unlike the volume bands, neighbouring weight bands
        ' share an endpoint: row 9 ends at 2 and row 10 starts at 2.
        lTableComboData.PridajRiadok({"8", "Do 1t", "74,00", "0", "0", "0", "1", "1", "2", "False", "01.01.1900"}, 1) : lTableComboData.PridajEnum("8", "TypVozidla", 0)
        lTableComboData.PridajRiadok({"9", "Nad 1t do 2t", "133,00", "0", "0", "1", "2", "1", "2", "False", "01.01.1900"}, 1) : lTableComboData.PridajEnum("9", "TypVozidla", 0)
        lTableComboData.PridajRiadok({"10", "Nad 2t do 4t", "212,00", "0", "0", "2", "4", "1", "2", "False", "01.01.1900"}, 1) : lTableComboData.PridajEnum("10", "TypVozidla", 0)
        ' From here through row 83 no PridajEnum call follows, so these rows get no TypVozidla or
        ' TypHnacichNaprav from this method; the closing updates fill those columns wherever they
        ' are null.
        lTableComboData.PridajRiadok({"11", "Nad 4t do 6t", "312,00", "0", "0", "4", "6", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"12", "Nad 6t do 8t", "417,00", "0", "0", "6", "8", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"13", "Nad 8t do 10t", "518,00", "0", "0", "8", "10", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"14", "Nad 10t do 12t", "620,00", "0", "0", "10", "12", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"15", "Nad 12t do 14t", "777,00", "0", "0", "12", "14", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"16", "Nad 14t do 16t", "933,00", "0", "0", "14", "16", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"17", "Nad 16t do 18t", "1089,00", "0", "0", "16", "18", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"18", "Nad 18t do 20t", "1252,00", "0", "0", "18", "20", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"19", "Nad 20t do 22t", "1452,00", "0", "0", "20", "22", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"20", "Nad 22t do 24t", "1660,00", "0", "0", "22", "24", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"21", "Nad 24t do 26t", "1862,00", "0", "0", "24", "26", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"22", "Nad 26t do 28t", "2075,00", "0", "0", "26", "28", "1", "2", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"23", "Nad 28t do 30t", "2269,00", "0", "0", "28", "30", "1", "2", "False", "01.01.1900"}, 1)
        ' The open-ended top band of each group uses 99 as its upper weight bound. The same
        ' pattern recurs in rows 38, 48, 61, 74 and 83 and in the later blocks.
        lTableComboData.PridajRiadok({"24", "Nad 30t", "2480,00", "0", "0", "30", "99", "1", "2", "False", "01.01.1900"}, 1)

        ' Rows 25–38 cover exactly three axles, since both PocetNaprav bounds are 3. The bands
        ' step by 2 t from 15 t up to a last bounded band of 37–40 t.
        lTableComboData.PridajRiadok({"25", "Do 15t", "566,00", "0", "0", "0", "15", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"26", "Nad 15t do 17t", "673,00", "0", "0", "15", "17", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"27", "Nad 17t do 19t", "828,00", "0", "0", "17", "19", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"28", "Nad 19t do 21t", "982,00", "0", "0", "19", "21", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"29", "Nad 21t do 23t", "1144,00", "0", "0", "21", "23", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"30", "Nad 23t do 25t", "1295,00", "0", "0", "23", "25", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"31", "Nad 25t do 27t", "1452,00", "0", "0", "25", "27", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"32", "Nad 27t do 29t", "1599,00", "0", "0", "27", "29", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"33", "Nad 29t do 31t", "1755,00", "0", "0", "29", "31", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"34", "Nad 31t do 33t", "1964,00", "0", "0", "31", "33", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"35", "Nad 33t do 35t", "2172,00", "0", "0", "33", "35", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"36", "Nad 35t do 37t", "2375,00", "0", "0", "35", "37", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"37", "Nad 37t do 40t", "2582,00", "0", "0", "37", "40", "3", "3", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"38", "Nad 40t", "2790,00", "0", "0", "40", "99", "3", "3", "False", "01.01.1900"}, 1)

        ' Rows 39–48 cover an axle range of 4 to 9, with bands stepping by 2 t from 23 t up to 40
        ' t.
        lTableComboData.PridajRiadok({"39", "Do 23t", "721,00", "0", "0", "0", "23", "4", "9", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"40", "Nad 23t do 25t", "877,00", "0", "0", "23", "25", "4", "9", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"41", "Nad 25t do 27t", "1033,00", "0", "0", "25", "27", "4", "9", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"42", "Nad 27t do 29t", "1189,00", "0", "0", "27", "29", "4", "9", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"43", "Nad 29t do 31t", "1337,00", "0", "0", "29", "31", "4", "9", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"44", "Nad 31t do 33t", "1548,00", "0", "0", "31", "33", "4", "9", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"45", "Nad 33t do 35t", "1755,00", "0", "0", "33", "35", "4", "9", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"46", "Nad 35t do 37t", "1968,00", "0", "0", "35", "37", "4", "9", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"47", "Nad 37t do 40t", "2172,00", "0", "0", "37", "40", "4", "9", "False", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"48", "Nad 40t", "2375,00", "0", "0", "40", "99", "4", "9", "False", "01.01.1900"}, 1)

        ' Rows 49–83 repeat the three axle groups with TahacNaves "True". Their amounts follow the
        ' non-tractor sequence shifted down one band. For example, row 49 (0–8 t) carries 312,00,
        ' which is row 11's amount for 4–6 t, and row 50 (8–10 t) carries 417,00, like row 12 (6–8
        ' t).
        lTableComboData.PridajRiadok({"49", "Do 8t", "312,00", "0", "0", "0", "8", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"50", "Nad 8t do 10t", "417,00", "0", "0", "8", "10", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"51", "Nad 10t do 12t", "518,00", "0", "0", "10", "12", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"52", "Nad 12t do 14t", "620,00", "0", "0", "12", "14", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"53", "Nad 14t do 16t", "777,00", "0", "0", "14", "16", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"54", "Nad 16t do 18t", "933,00", "0", "0", "16", "18", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"55", "Nad 18t do 20t", "1089,00", "0", "0", "18", "20", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"56", "Nad 20t do 22t", "1252,00", "0", "0", "20", "22", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"57", "Nad 22t do 24t", "1452,00", "0", "0", "22", "24", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"58", "Nad 24t do 26t", "1660,00", "0", "0", "24", "26", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"59", "Nad 26t do 28t", "1862,00", "0", "0", "26", "28", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"60", "Nad 28t do 30t", "2075,00", "0", "0", "28", "30", "1", "2", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"61", "Nad 30t", "2269,00", "0", "0", "30", "99", "1", "2", "True", "01.01.1900"}, 1)

        ' These are the tractor rows for exactly three axles. They show the same one-band shift:
        ' row 63 (17–19 t) carries 673,00, the amount row 26 has for 15–17 t.
        lTableComboData.PridajRiadok({"62", "Do 17t", "566,00", "0", "0", "0", "15", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"63", "Nad 17t do 19t", "673,00", "0", "0", "17", "19", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"64", "Nad 19t do 21t", "828,00", "0", "0", "19", "21", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"65", "Nad 21t do 23t", "982,00", "0", "0", "21", "23", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"66", "Nad 23t do 25t", "1144,00", "0", "0", "23", "25", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"67", "Nad 25t do 27t", "1295,00", "0", "0", "25", "27", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"68", "Nad 27t do 29t", "1452,00", "0", "0", "27", "29", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"69", "Nad 29t do 31t", "1599,00", "0", "0", "29", "31", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"70", "Nad 31t do 33t", "1755,00", "0", "0", "31", "33", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"71", "Nad 33t do 35t", "1964,00", "0", "0", "33", "35", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"72", "Nad 35t do 37t", "2172,00", "0", "0", "35", "37", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"73", "Nad 37t do 40t", "2375,00", "0", "0", "37", "40", "3", "3", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"74", "Nad 40t", "2582,00", "0", "0", "40", "99", "3", "3", "True", "01.01.1900"}, 1)

        ' These are the tractor rows for 4 to 9 axles. Row 76 (25–27 t) carries 877,00, the amount
        ' row 40 has for 23–25 t.
        lTableComboData.PridajRiadok({"75", "Do 25t", "721,00", "0", "0", "0", "23", "4", "9", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"76", "Nad 25t do 27t", "877,00", "0", "0", "25", "27", "4", "9", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"77", "Nad 27t do 29t", "1033,00", "0", "0", "27", "29", "4", "9", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"78", "Nad 29t do 31t", "1189,00", "0", "0", "29", "31", "4", "9", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"79", "Nad 31t do 33t", "1337,00", "0", "0", "31", "33", "4", "9", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"80", "Nad 33t do 35t", "1548,00", "0", "0", "33", "35", "4", "9", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"81", "Nad 35t do 37t", "1755,00", "0", "0", "35", "37", "4", "9", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"82", "Nad 37t do 40t", "1968,00", "0", "0", "37", "40", "4", "9", "True", "01.01.1900"}, 1)
        lTableComboData.PridajRiadok({"83", "Nad 40t", "2172,00", "0", "0", "40", "99", "4", "9", "True", "01.01.1900"}, 1)

        ' A new block is numbered from 100, which leaves 84–99 unused, and uses the later validity
        ' date. Rows 100–104 get TypVozidla 3 and an axle range of 1 to 99, so the axle count
        ' doesn't narrow them. The bands step by 2 t up to an open-ended band from 10 t.
        lTableComboData.PridajRiadok({"100", "Do 4t", "150,00", "0", "0", "0", "4", "1", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("100", "TypVozidla", 3)
        lTableComboData.PridajRiadok({"101", "Nad 4t do 6t", "200,00", "0", "0", "4", "6", "1", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("101", "TypVozidla", 3)
        lTableComboData.PridajRiadok({"102", "Nad 6t do 8t", "250,00", "0", "0", "6", "8", "1", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("102", "TypVozidla", 3)
        lTableComboData.PridajRiadok({"103", "Nad 8t do 10t", "300,00", "0", "0", "8", "10", "1", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("103", "TypVozidla", 3)
        lTableComboData.PridajRiadok({"104", "Nad 10t", "350,00", "0", "0", "10", "99", "1", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("104", "TypVozidla", 3)

        ' Row 105 is the only TypVozidla 4 row: one band from 0 to 13 t with one to two axles, and
        ' no TypHnacichNaprav call.
        lTableComboData.PridajRiadok({"105", "Do 13t", "31,00", "0", "0", "0", "13", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("105", "TypVozidla", 4)

        ' From here through row 164 the TypVozidla 5 and 6 rows come in pairs with the same weight
        ' and axle ranges, told apart only by TypHnacichNaprav: 1 for the plain label and 2 for
        ' the label ending "iné". For example, rows 107 and 108 both cover 13–14 t with one to two
        ' axles, at 31,00 under 1 and 86,00 under 2. Row 106 has no partner here; its value-2 twin
        ' is row 172 at the end.
        lTableComboData.PridajRiadok({"106", "Do 13t", "31,00", "0", "0", "0", "13", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("106", "TypVozidla", 5) : lTableComboData.PridajEnum("106", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"107", "Nad 13t do 14t", "31,00", "0", "0", "13", "14", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("107", "TypVozidla", 5) : lTableComboData.PridajEnum("107", "TypHnacichNaprav", 1)
        ' Each line makes one PridajRiadok call and two PridajEnum calls, all keyed by the same
        ' PoradoveCislo, so the three keys must be changed together.
        lTableComboData.PridajRiadok({"108", "Nad 13t do 14t iné", "86,00", "0", "0", "13", "14", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("108", "TypVozidla", 5) : lTableComboData.PridajEnum("108", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"109", "Nad 14t do 15t", "86,00", "0", "0", "14", "15", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("109", "TypVozidla", 5) : lTableComboData.PridajEnum("109", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"110", "Nad 14t do 15t iné", "121,00", "0", "0", "14", "15", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("110", "TypVozidla", 5) : lTableComboData.PridajEnum("110", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"111", "Nad 15t do 18t", "121,00", "0", "0", "15", "18", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("111", "TypVozidla", 5) : lTableComboData.PridajEnum("111", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"112", "Nad 15t do 18t iné", "274,00", "0", "0", "15", "18", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("112", "TypVozidla", 5) : lTableComboData.PridajEnum("112", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"113", "Nad 18t do 21t", "180,00", "0", "0", "18", "21", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("113", "TypVozidla", 5) : lTableComboData.PridajEnum("113", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"114", "Nad 18t do 21t iné", "280,00", "0", "0", "18", "21", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("114", "TypVozidla", 5) : lTableComboData.PridajEnum("114", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"115", "Nad 21t", "250,00", "0", "0", "21", "99", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("115", "TypVozidla", 5) : lTableComboData.PridajEnum("115", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"116", "Nad 21t iné", "350,00", "0", "0", "21", "99", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("116", "TypVozidla", 5) : lTableComboData.PridajEnum("116", "TypHnacichNaprav", 2)
        ' The TypVozidla 5 rows for exactly three axles start here. The first pair is bounded 0–17
        ' t, and the pairs then step in 2 t and 3 t bands up to an open-ended band from 29 t.
        lTableComboData.PridajRiadok({"117", "Do 17t", "31,00", "0", "0", "0", "17", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("117", "TypVozidla", 5) : lTableComboData.PridajEnum("117", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"118", "Do 17t iné", "54,00", "0", "0", "0", "17", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("118", "TypVozidla", 5) : lTableComboData.PridajEnum("118", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"119", "Nad 17t do 19t", "54,00", "0", "0", "17", "19", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("119", "TypVozidla", 5) : lTableComboData.PridajEnum("119", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"120", "Nad 17t do 19t iné", "111,00", "0", "0", "17", "19", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("120", "TypVozidla", 5) : lTableComboData.PridajEnum("120", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"121", "Nad 19t do 21t", "111,00", "0", "0", "19", "21", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("121", "TypVozidla", 5) : lTableComboData.PridajEnum("121", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"122", "Nad 19t do 21t iné", "144,00", "0", "0", "19", "21", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("122", "TypVozidla", 5) : lTableComboData.PridajEnum("122", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"123", "Nad 21t do 23t", "144,00", "0", "0", "21", "23", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("123", "TypVozidla", 5) : lTableComboData.PridajEnum("123", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"124", "Nad 21t do 23t iné", "222,00", "0", "0", "21", "23", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("124", "TypVozidla", 5) : lTableComboData.PridajEnum("124", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"125", "Nad 23t do 26t", "222,00", "0", "0", "23", "26", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("125", "TypVozidla", 5) : lTableComboData.PridajEnum("125", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"126", "Nad 23t do 26t iné", "245,00", "0", "0", "23", "26", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("126", "TypVozidla", 5) : lTableComboData.PridajEnum("126", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"127", "Nad 26t do 27t", "300,00", "0", "0", "26", "27", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("127", "TypVozidla", 5) : lTableComboData.PridajEnum("127", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"128", "Nad 26t do 27t iné", "400,00", "0", "0", "26", "27", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("128", "TypVozidla", 5) : lTableComboData.PridajEnum("128", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"129", "Nad 27t do 29t", "400,00", "0", "0", "27", "29", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("129", "TypVozidla", 5) : lTableComboData.PridajEnum("129", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"130", "Nad 27t do 29t iné", "500,00", "0", "0", "27", "29", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("130", "TypVozidla", 5) : lTableComboData.PridajEnum("130", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"131", "Nad 29t", "500,00", "0", "0", "29", "99", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("131", "TypVozidla", 5) : lTableComboData.PridajEnum("131", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"132", "Nad 29t iné", "600,00", "0", "0", "29", "99", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("132", "TypVozidla", 5) : lTableComboData.PridajEnum("132", "TypHnacichNaprav", 2)
        ' The TypVozidla 5 rows for four or more axles use 99 as the upper axle bound, so any axle
        ' count from 4 upward falls inside their range.
        lTableComboData.PridajRiadok({"133", "Do 25t", "144,00", "0", "0", "0", "25", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("133", "TypVozidla", 5) : lTableComboData.PridajEnum("133", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"134", "Do 25t iné", "146,00", "0", "0", "0", "25", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("134", "TypVozidla", 5) : lTableComboData.PridajEnum("134", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"135", "Nad 25t do 27t", "146,00", "0", "0", "25", "27", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("135", "TypVozidla", 5) : lTableComboData.PridajEnum("135", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"136", "Nad 25t do 27t iné", "228,00", "0", "0", "25", "27", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("136", "TypVozidla", 5) : lTableComboData.PridajEnum("136", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"137", "Nad 27t do 29t", "228,00", "0", "0", "27", "29", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("137", "TypVozidla", 5) : lTableComboData.PridajEnum("137", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"138", "Nad 27t do 29t iné", "362,00", "0", "0", "27", "29", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("138", "TypVozidla", 5) : lTableComboData.PridajEnum("138", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"139", "Nad 29t do 32t", "362,00", "0", "0", "29", "32", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("139", "TypVozidla", 5) : lTableComboData.PridajEnum("139", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"140", "Nad 29t do 32t iné", "537,00", "0", "0", "29", "32", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("140", "TypVozidla", 5) : lTableComboData.PridajEnum("140", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"141", "Nad 32t do 36t", "450,00", "0", "0", "32", "36", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("141", "TypVozidla", 5) : lTableComboData.PridajEnum("141", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"142", "Nad 32t do 36t iné", "550,00", "0", "0", "32", "36", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("142", "TypVozidla", 5) : lTableComboData.PridajEnum("142", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"143", "Nad 36t", "500,00", "0", "0", "36", "99", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("143", "TypVozidla", 5) : lTableComboData.PridajEnum("143", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"144", "Nad 36t iné", "600,00", "0", "0", "36", "99", "4", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("144", "TypVozidla", 5) : lTableComboData.PridajEnum("144", "TypHnacichNaprav", 2)

        ' The TypVozidla 6 rows for exactly two axles start here (both bounds 2), unlike the
        ' TypVozidla 5 groups, whose lowest axle range starts at 1.
        lTableComboData.PridajRiadok({"145", "Do 29t", "100,00", "0", "0", "0", "29", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("145", "TypVozidla", 6) : lTableComboData.PridajEnum("145", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"146", "Do 29t iné", "150,00", "0", "0", "0", "29", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("146", "TypVozidla", 6) : lTableComboData.PridajEnum("146", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"147", "Nad 29t do 31t", "120,00", "0", "0", "29", "31", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("147", "TypVozidla", 6) : lTableComboData.PridajEnum("147", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"148", "Nad 29t do 31t iné", "190,00", "0", "0", "29", "31", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("148", "TypVozidla", 6) : lTableComboData.PridajEnum("148", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"149", "Nad 31t do 33t", "190,00", "0", "0", "31", "33", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("149", "TypVozidla", 6) : lTableComboData.PridajEnum("149", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"150", "Nad 31t do 33t iné", "320,00", "0", "0", "31", "33", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("150", "TypVozidla", 6) : lTableComboData.PridajEnum("150", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"151", "Nad 33t do 38t", "320,00", "0", "0", "33", "38", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("151", "TypVozidla", 6) : lTableComboData.PridajEnum("151", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"152", "Nad 33t do 38t iné", "560,00", "0", "0", "33", "38", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("152", "TypVozidla", 6) : lTableComboData.PridajEnum("152", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"153", "Nad 38t do 40t", "370,00", "0", "0", "38", "40", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("153", "TypVozidla", 6) : lTableComboData.PridajEnum("153", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"154", "Nad 38t do 40t iné", "560,00", "0", "0", "38", "40", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("154", "TypVozidla", 6) : lTableComboData.PridajEnum("154", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"155", "Nad 40t", "400,00", "0", "0", "40", "99", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("155", "TypVozidla", 6) : lTableComboData.PridajEnum("155", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"156", "Nad 40t iné", "600,00", "0", "0", "40", "99", "2", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("156", "TypVozidla", 6) : lTableComboData.PridajEnum("156", "TypHnacichNaprav", 2)


        ' The TypVozidla 6 rows for exactly three axles. The first pair spans 0 to 38 t in one
        ' band, followed by 38–40 t and an open-ended band from 40 t.
        lTableComboData.PridajRiadok({"157", "Do 38t", "190,00", "0", "0", "0", "38", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("157", "TypVozidla", 6) : lTableComboData.PridajEnum("157", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"158", "Do 38t iné", "320,00", "0", "0", "0", "38", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("158", "TypVozidla", 6) : lTableComboData.PridajEnum("158", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"159", "Nad 38t do 40t", "320,00", "0", "0", "38", "40", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("159", "TypVozidla", 6) : lTableComboData.PridajEnum("159", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"160", "Nad 38t do 40t iné", "480,00", "0", "0", "38", "40", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("160", "TypVozidla", 6) : lTableComboData.PridajEnum("160", "TypHnacichNaprav", 2)
        lTableComboData.PridajRiadok({"161", "Nad 40t", "480,00", "0", "0", "40", "99", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("161", "TypVozidla", 6) : lTableComboData.PridajEnum("161", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"162", "Nad 40t iné", "780,00", "0", "0", "40", "99", "3", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("162", "TypVozidla", 6) : lTableComboData.PridajEnum("162", "TypHnacichNaprav", 2)

        ' Rows 163–164 have zero for both weight bounds and an axle range of 2 to 3. They are the
        ' only TypVozidla 6 pair not tied to a weight band, at 400,00 under TypHnacichNaprav 1 and
        ' 600,00 under 2.
        lTableComboData.PridajRiadok({"163", "Neuvedený údaj", "400,00", "0", "0", "0", "0", "2", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("163", "TypVozidla", 6) : lTableComboData.PridajEnum("163", "TypHnacichNaprav", 1)
        lTableComboData.PridajRiadok({"164", "Neuvedený údaj iné", "600,00", "0", "0", "0", "0", "2", "3", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("164", "TypVozidla", 6) : lTableComboData.PridajEnum("164", "TypHnacichNaprav", 2)

        ' Rows 165–168 each take their own TypVozidla value, 7 through 10, one row per value.
        ' Every range column is zero, so only TypVozidla and the amount separate them.
        lTableComboData.PridajRiadok({"165", "O1", "75,00", "0", "0", "0", "0", "0", "0", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("165", "TypVozidla", 7)
        lTableComboData.PridajRiadok({"166", "O2", "100,00", "0", "0", "0", "0", "0", "0", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("166", "TypVozidla", 8)
        lTableComboData.PridajRiadok({"167", "O3", "125,00", "0", "0", "0", "0", "0", "0", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("167", "TypVozidla", 9)
        lTableComboData.PridajRiadok({"168", "O4", "150,00", "0", "0", "0", "0", "0", "0", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("168", "TypVozidla", 10)

        ' Rows 169–171 get TypVozidla 2 and an axle range of 1 to 99, with the later date. Their
        ' amounts of 74,00, 133,00 and 212,00 match rows 8–10, which carry the earlier date and
        ' TypVozidla 0.
        lTableComboData.PridajRiadok({"169", "Do 1t", "74,00", "0", "0", "0", "1", "1", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("169", "TypVozidla", 2)
        lTableComboData.PridajRiadok({"170", "Nad 1t do 2t", "133,00", "0", "0", "1", "2", "1", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("170", "TypVozidla", 2)
        ' The upper weight bound "3,5" is the only fractional weight bound in the table, so
        ' whatever reads this column has to accept a comma decimal, not just whole numbers.
        lTableComboData.PridajRiadok({"171", "Nad 2t do 3,5t", "212,00", "0", "0", "2", "3,5", "1", "99", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("171", "TypVozidla", 2)

        ' Row 172 repeats row 106's ranges and amount (0–13 t, one to two axles, 31,00, TypVozidla
        ' 5) but with TypHnacichNaprav 2, which completes that pair. Because it is numbered last,
        ' PoradoveCislo order doesn't follow band order here.
        lTableComboData.PridajRiadok({"172", "Do 13t", "31,00", "0", "0", "0", "13", "1", "2", "False", "01.01.2025"}, 1) : lTableComboData.PridajEnum("172", "TypVozidla", 5) : lTableComboData.PridajEnum("172", "TypHnacichNaprav", 2)


        ' This second unit of work is separate from the one given to the code table, and Using
        ' disposes it when the block ends, including when an update throws.
        Using lUnitOfWork As New UnitOfWorkEcoSun(lAplikaciaData)
            ' SQLEngineType picks the SQL dialect. An engine type not listed in the cases runs
            ' neither update, so nulls in the two columns stay as they are.
            Select Case lUnitOfWork.SQLEngineType

                ' For Oracle, any row still holding null in TypVozidla or TypHnacichNaprav is set
                ' to 0. This reaches, for example, rows 11–83, which had no PridajEnum call, if
                ' the table stored null for them.
                Case Fw.Data.eSQLEngineType.Oracle
                    lUnitOfWork.ExecuteNonQuery("Update tDmvSadzba set TypVozidla = 0 Where TypVozidla is null")
                    lUnitOfWork.ExecuteNonQuery("Update tDmvSadzba set TypHnacichNaprav = 0 Where TypHnacichNaprav is null")
                ' The SQL Server branch runs the same two statements as the Oracle branch, writing
                ' 0 into nulls.
                Case Fw.Data.eSQLEngineType.MSSql_Server
                    lUnitOfWork.ExecuteNonQuery("Update tDmvSadzba set TypVozidla = 0 Where TypVozidla is null")
                    lUnitOfWork.ExecuteNonQuery("Update tDmvSadzba set TypHnacichNaprav = 0 Where TypHnacichNaprav is null")
                ' PostgreSQL folds unquoted identifiers to lowercase, so the mixed-case table and
                ' column names are wrapped in double quotes, written doubled inside the VB string.
                ' This branch writes 1 into nulls where the other two branches write 0, so the
                ' same unenumerated row ends with a different value depending on the engine.
                Case Fw.Data.eSQLEngineType.PostgreSql_Server
                    ' The empty Catch discards any error from these updates and the method returns
                    ' normally. If the first update throws, the second is skipped. Only this
                    ' branch is wrapped, so an error in the Oracle or SQL Server updates leaves
                    ' the method, with the unit of work still disposed by Using.
                    Try
                        lUnitOfWork.ExecuteNonQuery("Update ""tDmvSadzba"" set ""TypVozidla"" = 1 Where ""TypVozidla"" is null")
                        lUnitOfWork.ExecuteNonQuery("Update ""tDmvSadzba"" set ""TypHnacichNaprav"" = 1 Where ""TypHnacichNaprav"" is null")
                    Catch ex As Exception

                    End Try
            End Select
        End Using


    End Sub

End Class

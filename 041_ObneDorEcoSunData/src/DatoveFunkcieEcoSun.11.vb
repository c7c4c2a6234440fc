' Fills the document-type code list, one row per type, inside a single unit of work, and commits
' everything once at the end. Each type is a block of calls. PridajRiadok turns a value array into
' a tDokladTyp row. PridajVazbu links that row to a movement type, number series and accounting
' document kinds, looked up by a field value in shared lookup collections. PridajEnum sets
' DphVypocet, and NajviacPouzivaneDphPlenenie records VAT supply codes per rate for the row's
' code. After all rows exist, matching internal receipt and issue types are cross-linked through
' ProtiTyp, and only then are the changes committed.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.eEcoSunSlovnik
Partial Public Class DatoveFunkcieEcosun

    ''' <summary>
    ''' All work happens in one unit of work, and nothing is committed until the final
    ''' CommitChanges. Blocks run in the order written, so a row that a later step needs (the
    ''' ProtiTyp pairing) must already have been returned by PridajRiadok above that step. Every
    ''' block passes its own Kod, and the VAT helper receives that code as a string rather than the
    ''' row object.
    ''' </summary>
    Public Shared Sub VytvorTypDokladu(lAplikaciaData As AplikaciaData, naplnenieCiselnikov As eNaplnenieCiselnikov)

        ' The persistent class handed to TabulkaCiselnika; the pairing block at the end casts the
        ' returned rows back to this same class to reach ProtiTyp.
        Dim lTypTabulky As Type = GetType(tDokladTyp)

        ' The Using block scopes the unit of work to this method. Every collection and row below
        ' is bound to it, so none of them should be kept or used after End Using.
        Using lUOW = New UnitOfWorkEcoSun(lAplikaciaData)

            Dim lVymazatSkodlive As Boolean = True

            ' The column list fixes the meaning of every value array passed to PridajRiadok below.
            ' Each array needs exactly ten entries in this order: Kod, Nazov, DphVykazovat,
            ' VfpKod, Nemenit, Oid, $MailSablona, $MailSablona2, ERP, ZjednodusenyDoklad. For
            ' "100-00" this gives Nazov "Príjem externý", DphVykazovat "True", VfpKod "01",
            ' Nemenit "True", both mail templates empty, and ERP and ZjednodusenyDoklad both
            ' "False". Adding a column here means extending every array in the same position.
            Dim TabulkaTypDokladu As TabulkaCiselnika = New TabulkaCiselnika(lAplikaciaData, False, {"Kod", "Nazov", "DphVykazovat", "VfpKod", "Nemenit", "Oid", "$MailSablona", "$MailSablona2", "ERP", "ZjednodusenyDoklad"}, lTypTabulky, lUOW)
            ' Reused for every row that nothing refers to after its own block. Rows needed later
            ' for the ProtiTyp pairing are kept in separate variables instead, because lRiadok is
            ' overwritten by the next block.
            Dim lRiadok As XPObjectObneDor
            ' Passed as the fifth value (Nemenit) in every row of this method, so all seeded
            ' document types get the same Nemenit value.
            Dim TrueString As String = "True"
            ' Lookup collections for PridajVazbu, all on the table's unit of work. The movement
            ' type is found by Kod, the number series by Nazov and the accounting document kind by
            ' Druh, each matched against the value passed in the call.
            Dim lTypPohybuTabulka = New XPCollectionSun(TabulkaTypDokladu.uow, GetType(tTypPohybu))
            Dim lCiselnyRadTabulka = New XPCollectionSun(TabulkaTypDokladu.uow, GetType(tCiselnyRad))
            Dim lDruhUctovnehoDokladuTabulka = New XPCollectionSun(TabulkaTypDokladu.uow, GetType(tDruhUctDokladu))
            ' The VAT supply helper works on the rows' own unit of work (a second one would leave this one's copies stale).
            Dim MyUow As UnitOfWorkEcoSun = lUOW
            ' Collection of VAT supply records, handed unchanged to every
            ' NajviacPouzivaneDphPlenenie call so that all of them read and write the same set of
            ' objects.
            Dim lPlnenie = New XPCollectionSun(Of tDphPlnenie)(MyUow)


            ' A typed movement-type collection on MyUow, separate from lTypPohybuTabulka; only the
            ' VAT helper receives it, together with lPlnenie.
            Dim lTypPohybu = New XPCollectionSun(Of tTypPohybu)(MyUow)


            ' External receipt template. The first three digits of Kod match the TypPohybu code it
            ' links to ("100-00" to "100"). The row gets both number series and both accounting
            ' kinds, DphVypocet 0, and VAT codes for the zero rate and the standard/reduced rate.
            ' The rows up to "130-00" repeat this shape and differ only in the values noted on
            ' them.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"100-00", "Príjem externý", "True", "01", TrueString, "916D2BAF-ADA3-424F-8FF7-F4A83F0D38EA", "", "", "False", "False"})
            ' Every block links TypPohybu by Kod and passes True as the last argument, while all
            ' number-series and document-kind links in this method pass False.
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "100", True)
            ' Two number series per external receipt, one in CiselnyRad and one in CiselnyRad2,
            ' chosen by their Nazov. The same pair of names is used for every external receipt
            ' type down to "130-00".
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Príjem externý FA", False)
            ' FA and stock document kinds are found by their Druh value: "FD" for the FA kind and
            ' "DLP" for the stock kind on all external receipts.
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FD", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLP", False)
            ' DphVypocet is written as a raw number, and the values used in this method are 0, 10,
            ' 20, 30 and 40. Most external receipt and issue types use 0, and "102-00" is the
            ' receipt exception with 10.
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            ' One call per VAT rate. It receives the shared collections, the rate, the row's Kod
            ' as a string and a supply code. For "100-00" the zero rate maps to "N02" and the
            ' standard/reduced rate to "PT02", and both calls pass False as the last argument.
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "100-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "100-00", "PT02", False)


            Dim PrijambezDP = False
            ' "102-PK" and "102-00" both link movement type "102" and share the same series and
            ' kinds. They differ in VfpKod ("ABC" vs "00"), DphVypocet (0 vs 10) and
            ' ZjednodusenyDoklad ("False" vs "True"), so a lookup by movement type alone can
            ' return either one.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"102-PK", "Príjem externý na paragón", "True", "ABC", TrueString, "FE037D9F-549D-42A4-999C-538B2A21D2B6", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "102", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Príjem externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FD", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLP", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "102-PK", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "102-PK", "PT02", False)


            Dim lJePrijemNaParagaonTatoKonstanta = False
            ' The only row in this method whose last value, ZjednodusenyDoklad, is "True"; every
            ' other row passes "False" there.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"102-00", "Príjem externý na paragón", "True", "00", TrueString, "29B9EBDC-0BFA-4AE8-B9E6-96FF20A24B4E", "", "", "False", "True"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "102", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Príjem externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FD", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLP", False)
            ' DphVypocet 10 for this receipt. The same number appears for the register-sale issue
            ' types "202-00" and "203-00", while "102-PK" above keeps 0.
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 10, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "102-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "102-00", "PT02", False)

            Dim lJeRozpracovanyParagon = False
            ' "105-20" and "105-21" share movement type "105" and every link and VAT code. They
            ' differ only in Kod, name, VfpKod ("20" vs "21") and Oid.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"105-20", "Príjem externý komis príjemka", "True", "20", TrueString, "67A8C48C-8045-4AAC-A503-736F76008F60", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "105", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Príjem externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FD", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLP", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "105-20", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "105-20", "PT02", False)

            ' VfpKod "21" is also used by issue type "205-00", so VfpKod values are not unique
            ' across the table. The Oid here is written with braces, unlike the first rows, and
            ' the code passes each Oid string as written.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"105-21", "Príjem externý komis faktúra", "True", "21", TrueString, "{C813A133-6E92-42BB-BDB1-E6C42E6E5A9C}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "105", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Príjem externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FD", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLP", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "105-21", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "105-21", "PT02", False)

            ' EU receipt. It follows the "100-00" template except for the standard/reduced-rate
            ' supply code, which is "PEU02" instead of "PT02".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"115-00", "Príjem externý z EÚ ", "True", "08E", TrueString, "{3230946E-B196-48D4-959D-94EA9447AFED}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "115", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Príjem externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FD", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLP", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "115-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "115-00", "PEU02", False)

            Dim lJePrijemZEU = False
            ' Triangular EU receipt. Both supply codes differ from the template: "TO02" for the
            ' zero rate and "PEU06" for the standard/reduced rate.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"116-00", "Príjem externý z EÚ (trojstranný obchod)", "True", "08E3", TrueString, "{B7C15AF7-EF43-45F5-BB93-5531CFF8D7F3}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "116", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Príjem externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FD", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLP", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "116-00", "TO02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "116-00", "PEU06", False)

            ' Receipt from outside the EU. Only the standard/reduced-rate code changes, to
            ' "PSL02"; the zero rate stays "N02".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"117-00", "Príjem externý z krajín mimo EÚ", "True", "08", TrueString, "{195FF6C3-905C-4403-B830-E00A1039121D}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "117", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Príjem externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FD", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLP", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "117-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "117-00", "PSL02", False)

            Dim lJePrijemTuzemskehoSamozdanenia = False
            ' Domestic self-assessment receipt. It is one of two types ("118-00" and "468-00")
            ' that register three VAT rates. The extra call uses eDphTyp1.Základná_Znížená_2, and
            ' the two non-zero-rate calls pass True instead of False as the last argument.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"118-00", "Príjem externý tuzemské samozdanenie", "True", "08T", TrueString, "{EF4E2E5A-C69B-4931-8750-7AE5B6D724FB}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "118", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Príjem externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FD", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLP", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "118-00", "N02", False)
            ' The last argument flips to True here and for the second rate line below. The
            ' zero-rate line for the same row keeps False, so the flag is set per rate, not per
            ' document type.
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "118-00", "PT02",True)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená_2, "118-00", "PTK02",True)

            ' Customs-entry receipt with VfpKod "03". Its links and VAT codes are identical to
            ' "100-00".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"130-00", "JCD - príjem z colnice", "True", "03", TrueString, "{63589970-6DE6-4C8B-BAED-BDA385AAC735}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "130", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Príjem externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FD", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLP", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "130-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "130-00", "PT02", False)

            ' Internal receipt template, which "151-00" to "156-01" follow. DphVykazovat is
            ' "False" and there is one number series, "Príjem interný", with no CiselnyRad2. Only
            ' the stock document kind ("PRI") is linked. No DphVypocet is written and no VAT calls
            ' are made, so these rows keep whatever those fields already hold.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"150-00", "Príjem interný", "False", "04", TrueString, "{7670F2EC-8FF7-4A03-BC78-3652F0856AB3}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "150", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "PRI", False)

            ' Same shape as "150-00"; only Kod, name, VfpKod "05", Oid and movement type "151"
            ' differ.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"151-00", "Príjem interný ovplyvňujúci priemernú cenu", "False", "05", TrueString, "{5A067885-4DCF-4602-AB4A-FA0F2A821708}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "151", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Príjem interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "PRI", False)

            ' Kept in its own variable, unlike lRiadok, because the pairing block links it to
            ' "252-00" through ProtiTyp after all rows exist.
            Dim lPrijemInternyZVyroby = TabulkaTypDokladu.PridajRiadok({"152-00", "Príjem interný z výroby", "False", "06", TrueString, "{A96C15FB-2B30-44CE-917F-78D691377212}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lPrijemInternyZVyroby, "TypPohybu", "Kod", "152", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lPrijemInternyZVyroby, "CiselnyRad", "Nazov", "Príjem interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lPrijemInternyZVyroby, "DruhUctDokladuSkl", "Druh", "PRI", False)

            ' Transfer receipt from another warehouse. It is stored for pairing with "253-00", the
            ' transfer issue, in the ProtiTyp block.
            Dim lPrevodovka = TabulkaTypDokladu.PridajRiadok({"153-00", "Príjem interný - prevod z iného skladu", "False", "09", TrueString, "{93C5B1B1-5557-4C05-B7E2-FFDA4E82DF01}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lPrevodovka, "TypPohybu", "Kod", "153", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lPrevodovka, "CiselnyRad", "Nazov", "Príjem interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lPrevodovka, "DruhUctDokladuSkl", "Druh", "PRI", False)

            ' Loan receipt, paired later with the loan issue "254-00". Its VfpKod "09Z" is also
            ' used by "155-00".
            Dim lPrievozkaZapozicka = TabulkaTypDokladu.PridajRiadok({"154-00", "Príjem interný - zápožička", "False", "09Z", TrueString, "{472D49A8-1943-47BE-B6E9-ADEC42835EFA}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lPrievozkaZapozicka, "TypPohybu", "Kod", "154", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lPrievozkaZapozicka, "CiselnyRad", "Nazov", "Príjem interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lPrievozkaZapozicka, "DruhUctDokladuSkl", "Druh", "PRI", False)

            ' Loan-return receipt, paired later with "255-00". It shares VfpKod "09Z" with
            ' "154-00", so only Kod, name, Oid and movement type "155" set the two apart.
            Dim lVratenieZapozicky = TabulkaTypDokladu.PridajRiadok({"155-00", "Príjem interný - vrátenie zápožičky", "False", "09Z", TrueString, "{3BA7AB80-6BCB-41BF-9A49-0AA9F17A245C}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lVratenieZapozicky, "TypPohybu", "Kod", "155", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lVratenieZapozicky, "CiselnyRad", "Nazov", "Príjem interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lVratenieZapozicky, "DruhUctDokladuSkl", "Druh", "PRI", False)

            ' "156-00" and "156-01" share movement type "156" and differ by VfpKod ("15+" vs
            ' "15!"). The issue types "256-00" and "256-01" use the same two VfpKod values and are
            ' the ones linked to these rows in the pairing block.
            Dim lPrijemNaPredstavitela = TabulkaTypDokladu.PridajRiadok({"156-00", "Príjem interný - príjem na predstaviteľa", "False", "15+", TrueString, "{AD0B4F2C-DD0D-4D4C-BF34-AE636AD837BD}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lPrijemNaPredstavitela, "TypPohybu", "Kod", "156", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lPrijemNaPredstavitela, "CiselnyRad", "Nazov", "Príjem interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lPrijemNaPredstavitela, "DruhUctDokladuSkl", "Druh", "PRI", False)

            ' Second representative-receipt variant. Its issue counterpart "256-01" points to it
            ' through ProtiTyp, but nothing in this method sets ProtiTyp on this row itself.
            Dim lPrijemNaPredstavitela2 = TabulkaTypDokladu.PridajRiadok({"156-01", "Príjem interný - príjem na predstaviteľa", "False", "15!", TrueString, "{67D7A3A1-E37E-4301-BEA5-1EA6A517E242}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lPrijemNaPredstavitela2, "TypPohybu", "Kod", "156", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lPrijemNaPredstavitela2, "CiselnyRad", "Nazov", "Príjem interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lPrijemNaPredstavitela2, "DruhUctDokladuSkl", "Druh", "PRI", False)

            ' External issue template. It sets both mail templates ("~MailTuzemskyVEDL.rtf",
            ' "~MailTuzemskyVEFA.rtf"), the "Výdaj externý DL/FA" series, the FA kind "FV" and the
            ' stock kind "DLV". The VAT codes "VT02" for the zero rate and "VT04" for the
            ' standard/reduced rate are reused by "218-00", "350-00" and "400-00".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"200-00", "Výdaj externý", "True", "11", TrueString, "{088A59B8-1009-4ED8-A45A-CF5B47825A48}", "~MailTuzemskyVEDL.rtf", "~MailTuzemskyVEFA.rtf", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "200", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Výdaj externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FV", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "200-00", "VT02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "200-00", "VT04", False)

            Dim lVydajZberny = False
            ' Collective delivery-note issue. Its Kod suffix "200" does not match its movement
            ' type, which is "201". It has no CiselnyRad2 and no FA kind, only the DL series and
            ' "DLV", yet it keeps both mail templates of "200-00".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"201-200", "Výdaj externý na zberný DL", "True", "11Z", TrueString, "{cce521f6-e018-4895-a709-e33a07c164d8}", "~MailTuzemskyVEDL.rtf", "~MailTuzemskyVEFA.rtf", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "201", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "201-200", "VT02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "201-200", "VT04", False)

            Dim VydajvpredajninaPK = False
            ' Register-sale issue with ERP "True", which "203-00" and "204-00" also have. It has
            ' only the DL series and stock kind, DphVypocet 10, and "VT03" instead of "VT04" for
            ' the standard/reduced rate.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"202-00", "Výdaj externý - predaj na paragón cez SHOP", "True", "10", TrueString, "{313AE244-84E0-4033-A8F7-C125AE1BDBA8}", "", "", "True", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "202", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 10, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "202-00", "VT02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "202-00", "VT03", False)


            Dim Uzaverka = False
            ' Register-closing issue with an empty VfpKod. Apart from that, Kod, name, Oid and
            ' movement type "203", it matches "202-00".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"203-00", "Výdaj externý - uzávierka z registračnej pokladnice", "True", "", TrueString, "{B41BBC17-FB21-4899-A1CF-E7788D973457}", "", "", "True", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "203", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 10, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "203-00", "VT02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "203-00", "VT03", False)


            ' The only row with DphVypocet 30. It links CiselnyRad2 like a full external issue but
            ' has no DruhUctDokladuFA, only the stock kind "DLV".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"204-00", "Výdaj externý - uzávierka SHOP", "True", "13", TrueString, "{4462B0D6-A47B-4054-A1A9-D7A00841640C}", "", "", "True", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "204", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Výdaj externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 30, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "204-00", "VT02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "204-00", "VT03", False)

            ' Consignment issue. It has the full external-issue links but uses "VT03" for the
            ' standard/reduced rate, and its VfpKod "21" repeats that of "105-21".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"205-00", "Výdaj externý komis", "True", "21", TrueString, "{CC1C0DE4-BF07-4690-A7C1-A8682DA8F8D0}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "205", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Výdaj externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FV", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "205-00", "VT02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "205-00", "VT03", False)

            ' EU issue. Only a zero-rate VAT code ("VEU02") is registered, so no
            ' standard/reduced-rate supply is recorded for it by this method.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"215-00", "Výdaj externý do EÚ", "True", "18E", TrueString, "{177C4268-CADA-4BD0-8184-BC9B9CD37525}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "215", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Výdaj externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FV", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "215-00", "VEU02", False)
            ' Writes the text "Prenos daňovej povinnosti" to the row under the
            ' "TextSpodny"/"TextSpodnyText" keys. Four types get this note: "215-00", "218-00",
            ' "365-00" and "368-00"; the triangular and non-EU types do not.
            Call ZapisPoznamku("TextSpodny", "TextSpodnyText", lRiadok, "Prenos daňovej povinnosti")


            Dim Prenosdanovejpov = False
            ' Triangular EU issue with zero-rate code "TO01" only and no note text, unlike
            ' "215-00".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"216-00", "Výdaj externý do EÚ (trojstranný obchod)", "True", "18E3", TrueString, "{3E4C749D-C338-4325-A1BC-A22CBF53AFCF}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "216", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Výdaj externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FV", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "216-00", "TO01", False)


            ' Issue outside the EU with zero-rate code "VZ01" only. The same code is used by
            ' "367-00", "417-00" and "517-00".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"217-00", "Výdaj externý do krajiny mimo EÚ", "True", "18", TrueString, "{C54A2116-AD46-4BCA-AAB9-FD6DC5C1DA44}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "217", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Výdaj externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FV", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "217-00", "VZ01", False)

            Dim lJeVydajTuzemskehoPrenosuDP = False
            ' Domestic reverse-charge issue. Its VfpKod "11" and both VAT codes ("VT02"/"VT04")
            ' are the same as "200-00", so Kod, name, movement type "218", no mail templates and
            ' the note written below are what set it apart.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"218-00", "Výdaj externý tuzemský prenos daňovej povinnosti", "True", "11", TrueString, "{9F0D5BF4-6A86-4C06-84F8-37F3D9A5E8B4}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "218", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Výdaj externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FV", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "218-00", "VT02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "218-00", "VT04", False)
            Call ZapisPoznamku("TextSpodny", "TextSpodnyText", lRiadok, "Prenos daňovej povinnosti")

            ' One-stop-shop issue with "N01" for the zero rate and "VEU08" for the
            ' standard/reduced rate. The advance, order and offer one-stop-shop types ("369-00",
            ' "419-00", "519-00") reuse the same two codes.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"219-00", "Výdaj externý One stop shop", "True", "29", TrueString, "{15573ec7-d326-4f35-8a7b-0d9e77475acc}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "219", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj externý DL", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Výdaj externý FA", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FV", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "219-00", "N01", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "219-00", "VEU08", False)

            ' Internal issue template, which "251-00" to "257-00" follow. DphVykazovat is "False",
            ' there is a single series "Výdaj interný" and the stock kind is "VYD". There is no
            ' DphVypocet and no VAT call.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"250-00", "Výdaj interný", "False", "14", TrueString, "{78E7FD4B-C520-42C2-9445-956667322240}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "250", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "VYD", False)

            ' Exchange issue with an empty VfpKod. It goes through lRiadok, so the pairing block
            ' has no reference to it.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"251-00", "Výdaj zámeny", "False", "", TrueString, "{92F8D381-FEF3-467F-8B6B-CD41939189FD}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "251", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výdaj interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "VYD", False)

            ' Stored for the ProtiTyp pairing with the production receipt "152-00".
            Dim lVydajintVyroby = TabulkaTypDokladu.PridajRiadok({"252-00", "Výdaj interný do výroby", "False", "16", TrueString, "{7C07D73A-DA93-41BA-9E95-3390910998BD}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lVydajintVyroby, "TypPohybu", "Kod", "252", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lVydajintVyroby, "CiselnyRad", "Nazov", "Výdaj interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lVydajintVyroby, "DruhUctDokladuSkl", "Druh", "VYD", False)

            ' Transfer issue, paired later with lPrevodovka ("153-00") in both directions.
            Dim lVydajPrevod = TabulkaTypDokladu.PridajRiadok({"253-00", "Výdaj interný - prevod do iného skladu", "False", "19", TrueString, "{70AA903F-0571-48D5-B3A3-1E9297AD4B20}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lVydajPrevod, "TypPohybu", "Kod", "253", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lVydajPrevod, "CiselnyRad", "Nazov", "Výdaj interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lVydajPrevod, "DruhUctDokladuSkl", "Druh", "VYD", False)

            ' Loan issue, paired later with "154-00" in both directions.
            Dim lVydajZapozicka = TabulkaTypDokladu.PridajRiadok({"254-00", "Výdaj interný - zápožička", "False", "19Z", TrueString, "{200CD22E-5833-4C0B-9E82-797589306FFC}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lVydajZapozicka, "TypPohybu", "Kod", "254", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lVydajZapozicka, "CiselnyRad", "Nazov", "Výdaj interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lVydajZapozicka, "DruhUctDokladuSkl", "Druh", "VYD", False)

            ' Loan-return issue with VfpKod "19ZV". It is paired with "155-00" in both directions.
            Dim lVratenieVydajuZapozicky = TabulkaTypDokladu.PridajRiadok({"255-00", "Výdaj interný - vrátenie zápožičky", "False", "19ZV", TrueString, "{1854F822-82D9-45CE-BC59-6A068B4D7A73}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lVratenieVydajuZapozicky, "TypPohybu", "Kod", "255", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lVratenieVydajuZapozicky, "CiselnyRad", "Nazov", "Výdaj interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lVratenieVydajuZapozicky, "DruhUctDokladuSkl", "Druh", "VYD", False)

            ' Representative issue, VfpKod "15+" like "156-00". The pairing block sets its
            ' ProtiTyp to "156-00".
            Dim lVydajNaPredstavitela = TabulkaTypDokladu.PridajRiadok({"256-00", "Výdaj interný - výdaj na predstaviteľa", "False", "15+", TrueString, "{1E7E11DF-20C8-4282-A6DE-623142CEBA33}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lVydajNaPredstavitela, "TypPohybu", "Kod", "256", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lVydajNaPredstavitela, "CiselnyRad", "Nazov", "Výdaj interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lVydajNaPredstavitela, "DruhUctDokladuSkl", "Druh", "VYD", False)

            ' Second representative-issue variant, VfpKod "15!", pointed at "156-01" by the
            ' pairing block.
            Dim lVydajNaPredstavitela2 = TabulkaTypDokladu.PridajRiadok({"256-01", "Výdaj interný - výdaj na predstaviteľa", "False", "15!", TrueString, "{9D4BCC8E-C31D-4DC1-AF54-A4B925E89758}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lVydajNaPredstavitela2, "TypPohybu", "Kod", "256", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lVydajNaPredstavitela2, "CiselnyRad", "Nazov", "Výdaj interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lVydajNaPredstavitela2, "DruhUctDokladuSkl", "Druh", "VYD", False)

            ' Issue with component breakdown, with an empty VfpKod and the standard internal-issue
            ' links.
            Dim lVydajsrozpadom = TabulkaTypDokladu.PridajRiadok({"257-00", "Výdaj interný - výdaj s rozpadom podľa komponentára", "False", "", TrueString, "{D73975AE-4E4E-4F94-92D1-F347A3A0688C}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lVydajsrozpadom, "TypPohybu", "Kod", "257", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lVydajsrozpadom, "CiselnyRad", "Nazov", "Výdaj interný", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lVydajsrozpadom, "DruhUctDokladuSkl", "Druh", "VYD", False)

            ' Received-advance template, which "315-00" to "318-00" follow. There is no
            ' CiselnyRad, only CiselnyRad2 "Preddavky prijaté", and the FA kind is "PFD" with no
            ' stock kind. DphVypocet is 40 and every type in this group has VfpKod "30".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"300-00", "Preddavkové faktúry došlé tuzemské", "True", "30", TrueString, "{7E7598AE-DE1E-4E1F-9173-0499DF6ABDB4}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "300", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Preddavky prijaté", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "PFD", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 40, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "300-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "300-00", "PT02", False)


            ' EU self-assessment advance. Its VAT codes ("N02"/"PEU02") are the same as receipt
            ' type "115-00".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"315-00", "Preddavkové faktúry došlé z EÚ samozdanenie", "True", "30", TrueString, "{B1AD8074-E753-4BA8-A482-6C2C17996551}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "315", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Preddavky prijaté", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "PFD", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 40, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "315-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "315-00", "PEU02", False)


            ' Triangular received advance with "TO02"/"PEU06", the same pair as "116-00" and
            ' "466-00".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"316-00", "Preddavkové faktúry došlé trojstranný obchod", "True", "30", TrueString, "{E820BFF5-AE90-407C-8C59-612C31B7A3FE}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "316", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Preddavky prijaté", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "PFD", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 40, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "316-00", "TO02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "316-00", "PEU06", False)

            ' Advance received from outside the EU. Its standard/reduced-rate code is "PTK02",
            ' while the matching receipt type "117-00" uses "PSL02".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"317-00", "Preddavkové faktúry došlé z krajín mimo EÚ", "True", "30", TrueString, "{69DA9C17-362F-40FD-A39B-69EC3DD8DA59}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "317", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Preddavky prijaté", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "PFD", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 40, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "317-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "317-00", "PTK02", False)

            ' Domestic self-assessment advance. It registers two rates with False flags, unlike
            ' "118-00" and "468-00", which register three rates with True flags.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"318-00", "Preddavkové faktúry došlé tuzemské samozdanenie", "True", "30", TrueString, "{522B1315-2231-49C5-88F9-B0B7D775012E}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "318", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Preddavky prijaté", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "PFD", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 40, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "318-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "318-00", "PTK02", False)

            ' Issued-advance template, which "365-00" to "369-00" follow. It uses CiselnyRad2
            ' "Preddavky vystavené", the FA kind "PFV", DphVypocet 40 and VfpKod "31" for the
            ' whole group. Only this row sets a mail template, and only in the second slot.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"350-00", "Preddavkové faktúry vystavené tuzemské", "True", "31", TrueString, "{F8ABA33A-F995-4970-8112-888BA97881CB}", "", "~MailTuzemskyPDFV.rtf", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "350", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Preddavky vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "PFV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 40, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "350-00", "VT02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "350-00", "VT04", False)


            ' EU issued advance with zero-rate code "VEU01" and the reverse-charge note text.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"365-00", "Preddavkové faktúry vystavené do EÚ", "True", "31", TrueString, "{9DC95671-370E-4809-B54D-23358AB92835}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "365", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Preddavky vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "PFV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 40, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "365-00", "VEU01", False)
            Call ZapisPoznamku("TextSpodny", "TextSpodnyText", lRiadok, "Prenos daňovej povinnosti")


            ' Triangular issued advance with zero-rate code "TO01" only.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"366-00", "Preddavkové faktúry vystavené trojstranný obchod", "True", "31", TrueString, "{BDDB027C-DF35-46C4-A74D-7C105FAA93BE}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "366", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Preddavky vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "PFV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 40, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "366-00", "TO01", False)

            ' Issued advance outside the EU with zero-rate code "VZ01" only.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"367-00", "Preddavkové faktúry vystavené do krajín mimo EÚ", "True", "31", TrueString, "{542A7546-EB33-46A0-80A5-1F867386E4D9}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "367", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Preddavky vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "PFV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 40, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "367-00", "VZ01", False)


            ' Reverse-charge issued advance with "N03" for the zero rate. Here the note is written
            ' before PridajEnum, while other blocks write it last; all four calls receive the same
            ' lRiadok.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"368-00", "Preddavkové faktúry vystavené prenos daňovej povinnosti", "True", "31", TrueString, "{798F5561-AD9F-4A70-A8F8-1DDC6D5311C9}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "368", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Preddavky vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "PFV", False)
            Call ZapisPoznamku("TextSpodny", "TextSpodnyText", lRiadok, "Prenos daňovej povinnosti")
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 40, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "368-00", "N03", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "368-00", "VT04", False)

            ' One-stop-shop issued advance with "N01"/"VEU08".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"369-00", "Preddavkové faktúry vystavené One stop shop", "True", "31", TrueString, "{746159a5-b9cb-42c4-8424-09e842568cb4}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "369", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Preddavky vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "PFV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 40, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "369-00", "N01", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "369-00", "VEU08", False)


            ' Order-received / proforma-issued template, which "415-00" to "419-00" follow.
            ' DphVykazovat is "False" but VAT codes are still registered, and DphVypocet is set to
            ' 0. The series are "Objednávky prijaté" and "Predfaktúry vystavené", and only this
            ' row of the group has mail templates.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"400-00", "Obj.došlé / Predf.vystavené tuzemské", "False", "ODT", TrueString, "{CA5E88EC-334B-41BF-A694-EC65438BA2B6}", "~MailTuzemskyODPFVod.rtf", "~MailTuzemskyODPFVfv.rtf", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "400", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky prijaté", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Predfaktúry vystavené", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "400-00", "VT02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "400-00", "VT04", False)


            ' EU variant with VfpKod "ODZ" and zero-rate code "VEU01" only.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"415-00", "Obj.došlé / Predf.vystavené do EÚ", "False", "ODZ", TrueString, "{66E9F60E-97A9-495A-885C-9234C549D06B}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "415", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky prijaté", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Predfaktúry vystavené", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "415-00", "VEU01", False)

            ' String.Empty fills the VfpKod slot here and in most rows below, with the same result
            ' as the "" literals used elsewhere in the arrays.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"416-00", "Obj.došlé / Predf.vystavené trojstranný obchod", "False", String.Empty, TrueString, "{489B1101-2A7F-4179-B304-F7DDE5A870EA}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "416", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky prijaté", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Predfaktúry vystavené", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "416-00", "TO01", False)

            lRiadok = TabulkaTypDokladu.PridajRiadok({"417-00", "Obj.došlé / Predf.vystavené do krajín mimo EÚ", "False", String.Empty, TrueString, "{810E8884-0FE9-4E80-9638-2185E14B3F32}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "417", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky prijaté", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Predfaktúry vystavené", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "417-00", "VZ01", False)

            ' Reverse-charge order type with "N03"/"VT04", the same codes as the reverse-charge
            ' advance "368-00", but with no note text.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"418-00", "Obj.došlé / Predf.vystavené prenos daňovej povinnosti", "False", String.Empty, TrueString, "{E1128C6C-B757-4865-A190-69D43AAC0D75}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "418", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky prijaté", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Predfaktúry vystavené", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "418-00", "N03", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "418-00", "VT04", False)


            ' The only order-received type that also links accounting kinds, "FV" and "DLV", like
            ' an external issue. Its VAT codes are the one-stop-shop pair "N01"/"VEU08".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"419-00", "Obj.došlé / Predf.vystavené One stop shop", "False", "OS", TrueString, "{6003b534-6fbd-4ec8-a53b-b9defa0fe306}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "419", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky prijaté", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Predfaktúry vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuFA", "Druh", "FV", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "DLV", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "419-00", "N01", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "419-00", "VEU08", False)


            ' Internal orders received, with a single series "Objednávky prijaté", DphVypocet 0
            ' and no VAT calls.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"425-00", "Interné objednávky došlé", "False", String.Empty, TrueString, "{97f5360a-05ff-48f2-b35e-ea703bd55541}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "425", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky prijaté", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)

            ' Order-issued / proforma-received template, which "465-00" to "468-00" follow. The
            ' VAT codes mirror the receipt side ("N02"/"PT02"), the series are "Objednávky
            ' vystavené" and "Predfaktúry prijaté", and both mail templates are set.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"450-00", "Obj.vystavené / Predf.došlé tuzemské", "False", "OVT", TrueString, "{0769D78A-40BE-4C20-A1C7-CBC3A9E1CDDF}", "~MailTuzemskyOVPFDov.rtf", "~MailTuzemskyOVPFDfd.rtf", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "450", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Predfaktúry prijaté", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "450-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "450-00", "PT02", False)


            ' EU self-assessment order type with "N02"/"PEU02", like "115-00".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"465-00", "Obj.vystavené / Predf.došlé z EÚ samozdanenie", "False", "OVZ", TrueString, "{C8B3773B-37CC-4827-A744-000EBEA1BE6A}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "465", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Predfaktúry prijaté", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "465-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "465-00", "PEU02", False)


            ' Triangular order type with "TO02"/"PEU06".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"466-00", "Obj.vystavené / Predf.došlé trojstranný obchod", "False", String.Empty, TrueString, "{BC93FE44-205E-48BD-A70F-47F4DFC2E04A}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "466", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Predfaktúry prijaté", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "466-00", "TO02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "466-00", "PEU06", False)


            ' Order type outside the EU with "PTK02", the same as advance "317-00".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"467-00", "Obj.vystavené / Predf.došlé z krajín mimo EÚ", "False", String.Empty, TrueString, "{2569729D-6342-42D2-904C-4B5695A59B53}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "467", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Predfaktúry prijaté", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "467-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "467-00", "PTK02", False)

            ' Domestic self-assessment order type with three rates. It repeats the "118-00"
            ' pattern exactly, including the True flags on the two non-zero-rate calls.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"468-00", "Obj.vystavené / Predf.došlé tuzemské samozdanenie", "False", String.Empty, TrueString, "{46A80390-64DC-4CE4-AA6B-1B1AA6E39C10}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "468", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Objednávky vystavené", False)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad2", "Nazov", "Predfaktúry prijaté", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "468-00", "N02", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "468-00", "PT02",True)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená_2, "468-00", "PTK02",True)

            ' Price-offer template, which "515-00" to "519-00" follow. Each offer row has the
            ' first mail template "~MailCP.rtf", the series "Cenová ponuka" and DphVypocet 0. Both
            ' VAT calls for this type pass True.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"500-00", "Cenová ponuka TUZ", "False", String.Empty, TrueString, "{7E170BD5-7CA5-424A-9B6D-FB9EB89D3245}", "~MailCP.rtf", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "500", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Cenová ponuka", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "500-00", "N01",True)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "500-00", "VT04",True)
            ' The Oid strings of the six offer rows differ from each other in only a few
            ' characters, so each one has to be checked character by character when a row is added
            ' or edited.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"515-00", "Cenová ponuka do EÚ", "False", String.Empty, TrueString, "{7E170BD5-7CA5-424A-9B6D-A19EB89D3245}", "~MailCP.rtf", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "515", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Cenová ponuka", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "515-00", "VEU02", False)
            lRiadok = TabulkaTypDokladu.PridajRiadok({"516-00", "Cenová ponuka trojstranný obchod", "False", String.Empty, TrueString, "{C5170BD5-7CA5-424A-9B6D-FB9EB89D3245}", "~MailCP.rtf", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "516", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Cenová ponuka", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "516-00", "TO01", False)
            lRiadok = TabulkaTypDokladu.PridajRiadok({"517-00", "Cenová ponuka do krajín mimo EÚ", "False", String.Empty, TrueString, "{7E170BD5-B8A5-424A-9B6D-FB9EB89D3245}", "~MailCP.rtf", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "517", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Cenová ponuka", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "517-00", "VZ01", False)
            ' Reverse-charge offer. The zero-rate call passes False and the standard/reduced-rate
            ' call passes True.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"518-00", "Cenová ponuka prenos daňovej povinnosti", "False", String.Empty, TrueString, "{7E170BD5-7CA5-424A-9B6D-FB9EB11D3245}", "~MailCP.rtf", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "518", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Cenová ponuka", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "518-00", "N03", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "518-00", "VT04",True)
            ' One-stop-shop offer. As in "518-00", only the standard/reduced-rate call passes
            ' True.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"519-00", "Cenová ponuka  One stop shop", "False", String.Empty, TrueString, "{7E170B59-7CA5-424A-9B6D-FB9EB89D3245}", "~MailCP.rtf", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "519", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Cenová ponuka", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Nulová, "519-00", "N01", False)
            Call NajviacPouzivaneDphPlenenie(lPlnenie, lTypPohybu, lAplikaciaData,eDphTyp1.Základná_Znížená, "519-00", "VEU08",True)

            ' Price inquiry with a single series, DphVypocet 0 and no VAT calls.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"550-00", "Cenový dopyt", "False", String.Empty, TrueString, "{13A754F0-1A46-4008-ACFB-0F4145F02515}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "550", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Cenový dopyt", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 0, False)

            ' Inventory document. Its Kod ends in "-01" while it links movement type "600". It
            ' uses the stock kind "ID" and DphVypocet 20.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"600-01", "Inventúrny doklad", "False", "99", TrueString, "{2D461610-3B31-4E73-9384-4B8EF4D3F87B}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "600", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Inventúrny doklad", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "ID", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 20, False)

            ' Production orders "700-00" to "702-00" share the series "Výrobný príkaz", the stock
            ' kind "ID" and DphVypocet 20 with the inventory type, and register no VAT.
            lRiadok = TabulkaTypDokladu.PridajRiadok({"700-00", "Výrobný príkaz", "False", "60", TrueString, "{31302F34-84F4-4368-AD23-7E1976752493}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "700", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výrobný príkaz", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "ID", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 20, False)

            lRiadok = TabulkaTypDokladu.PridajRiadok({"701-00", "Výrobný príkaz z objednávok", "False", "60VP", TrueString, "{7E41AA93-7380-4DEC-87DC-C6364E3ABB77}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "701", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výrobný príkaz", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "ID", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 20, False)


            ' Actual-consumption production order with an empty VfpKod and movement type "702".
            lRiadok = TabulkaTypDokladu.PridajRiadok({"702-00", "Výrobný príkaz - skutočná spotreba", "False", String.Empty, TrueString, "{0F0EF393-27FE-4972-BA0E-D5BBC443611D}", "", "", "False", "False"})
            TabulkaTypDokladu.PridajVazbu(lTypPohybuTabulka, lRiadok, "TypPohybu", "Kod", "702", True)
            TabulkaTypDokladu.PridajVazbu(lCiselnyRadTabulka, lRiadok, "CiselnyRad", "Nazov", "Výrobný príkaz", False)
            TabulkaTypDokladu.PridajVazbu(lDruhUctovnehoDokladuTabulka, lRiadok, "DruhUctDokladuSkl", "Druh", "ID", False)
            TabulkaTypDokladu.PridajEnum(lRiadok, "DphVypocet", 20, False)

            ' Cross-links matching internal receipt and issue types. The cast is needed because
            ' PridajRiadok hands the rows back as XPObjectObneDor. Each side is set only while its
            ' ProtiTyp is Nothing, so an existing counterpart is kept. On a first run "153-00" and
            ' "253-00" end up pointing at each other; if "153-00" already had a counterpart, only
            ' "253-00" is filled.
            If CType(lPrevodovka, tDokladTyp).ProtiTyp Is Nothing Then CType(lPrevodovka, tDokladTyp).ProtiTyp = CType(lVydajPrevod, tDokladTyp)
            If CType(lVydajPrevod, tDokladTyp).ProtiTyp Is Nothing Then CType(lVydajPrevod, tDokladTyp).ProtiTyp = CType(lPrevodovka, tDokladTyp)

            ' Production pair: receipt "152-00" and issue "252-00", set in both directions under
            ' the same Nothing check.
            If CType(lPrijemInternyZVyroby, tDokladTyp).ProtiTyp Is Nothing Then CType(lPrijemInternyZVyroby, tDokladTyp).ProtiTyp = CType(lVydajintVyroby, tDokladTyp)
            If CType(lVydajintVyroby, tDokladTyp).ProtiTyp Is Nothing Then CType(lVydajintVyroby, tDokladTyp).ProtiTyp = CType(lPrijemInternyZVyroby, tDokladTyp)

            ' Loan pair: receipt "154-00" and issue "254-00".
            If CType(lPrievozkaZapozicka, tDokladTyp).ProtiTyp Is Nothing Then CType(lPrievozkaZapozicka, tDokladTyp).ProtiTyp = CType(lVydajZapozicka, tDokladTyp)
            If CType(lVydajZapozicka, tDokladTyp).ProtiTyp Is Nothing Then CType(lVydajZapozicka, tDokladTyp).ProtiTyp = CType(lPrievozkaZapozicka, tDokladTyp)

            ' Loan-return pair: receipt "155-00" and issue "255-00".
            If CType(lVratenieZapozicky, tDokladTyp).ProtiTyp Is Nothing Then CType(lVratenieZapozicky, tDokladTyp).ProtiTyp = CType(lVratenieVydajuZapozicky, tDokladTyp)
            If CType(lVratenieVydajuZapozicky, tDokladTyp).ProtiTyp Is Nothing Then CType(lVratenieVydajuZapozicky, tDokladTyp).ProtiTyp = CType(lVratenieZapozicky, tDokladTyp)

            ' For the representative types, only the issue rows get a counterpart here: "256-00"
            ' points to "156-00" and "256-01" to "156-01". The receipt rows' ProtiTyp is not set
            ' by this method.
            If CType(lVydajNaPredstavitela, tDokladTyp).ProtiTyp Is Nothing Then CType(lVydajNaPredstavitela, tDokladTyp).ProtiTyp = CType(lPrijemNaPredstavitela, tDokladTyp)
            If CType(lVydajNaPredstavitela2, tDokladTyp).ProtiTyp Is Nothing Then CType(lVydajNaPredstavitela2, tDokladTyp).ProtiTyp = CType(lPrijemNaPredstavitela2, tDokladTyp)

            ' The single commit for every row, link, enum value, VAT record and note made above.
            ' It is called on the table's unit of work, and if anything throws before this line,
            ' the Using block ends without a commit.
            TabulkaTypDokladu.uow.CommitChanges()

        End Using
    End Sub


End Class

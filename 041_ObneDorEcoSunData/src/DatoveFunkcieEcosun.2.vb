' Fills several code-list tables with fixed rows: bank home-banking and print formats, yearly and
' one-off VFP import agendas, currencies, and VAT rates. Each public shared method builds one
' TabulkaCiselnika for a table type and passes its column names in order. It then adds rows as
' string arrays whose values match those columns by position. Where a row needs an enum column, a
' PridajEnum call follows it and names the row by its key values: Kod alone, or Percento together
' with PlatnostOd. The methods share no fields; each takes the AplikaciaData and creates its own
' UnitOfWorkEcoSun from it.
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieEcosun

    ''' <summary>
    ''' Builds the tTypHomeBank table. Every bank code gets exactly two rows: a "PR" row with
    ''' IdPorCislo "01" and no extension or mask, and an "HB" row with IdPorCislo "03", extension
    ''' "XML" and a mask from dajPoleMaskHB.
    ''' </summary>
    Public Shared Sub VytvorTypeHB(ByVal lAplikaciaData As AplikaciaData)
        ' Only the element at index 1 of this array is used, and every HB row uses it as its
        ' MaskaSuboru text. A change to that element or its index therefore changes the mask of
        ' every HB row at once.
        Dim lPoleMask = dajPoleMaskHB()

        ' Each PridajRiadok array below must list its eleven values in this column order. The last
        ' three columns (VkladatDatum, CisloDoKoncovy, Zahranicna) are written as text and receive
        ' "False" or "false" in every row here.
        Dim lVytvoreneData = New TabulkaCiselnika(lAplikaciaData,
          True, {"IdTypeHB", "Kod", "IdPorCislo", "Popis", "DruhHB", "NazovSuboru", "KocovkaSub", "MaskaSuboru", "VkladatDatum", "CisloDoKoncovy", "Zahranicna"}, GetType(tTypHomeBank), New UnitOfWorkEcoSun(lAplikaciaData))

        ' The file name follows the bank code. For Kod "8130", the HB row is "SCT_8130" and the PR
        ' row two lines below is "R8130_01". The IdTypeHB values are integer literals turned to
        ' text, and all of them in this method are distinct.
        lVytvoreneData.PridajRiadok({3813002.ToString, "8130", "03", "SEPA úhrada Citibank", "HB", "SCT_8130", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2813001.ToString, "8130", "01", "Tlačový výstup Citibank", "PR", "R8130_01", String.Empty, String.Empty, "False", "False", "False"})
        lVytvoreneData.PridajRiadok({3805002.ToString, "8050", "03", "SEPA úhrada COMMERZBANK", "HB", "SCT_8050", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2805001.ToString, "8050", "01", "Tlačový výstup COMMERZBANK", "PR", "R8050_01", String.Empty, String.Empty, "False", "False", "False"})
        lVytvoreneData.PridajRiadok({2750001.ToString, "7500", "01", "Tlačový výstup ČSOB", "PR", "R7500_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3750001.ToString, "7500", "03", "SEPA úhrada ČSOB", "HB", "SCT_7500", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2833001.ToString, "8330", "01", "Tlačový výstup Fio banka", "PR", "R8330_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3833001.ToString, "8330", "03", "SEPA úhrada Fio banka", "HB", "SCT_8330", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2730001.ToString, "7300", "01", "Tlačový výstup ING Bank", "PR", "R7300_01", String.Empty, String.Empty, "False", "False", "False"})
        lVytvoreneData.PridajRiadok({3730001.ToString, "7300", "03", "SEPA úhrada ING Bank", "HB", "SCT_7300", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2832001.ToString, "8320", "01", "Tlačový výstup J&T Banka", "PR", "R8320_01", String.Empty, String.Empty, "False", "False", "False"})
        lVytvoreneData.PridajRiadok({3832001.ToString, "8320", "03", "SEPA úhrada J&T Banka", "HB", "SCT_8320", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2810001.ToString, "8100", "01", "Tlačový výstup Komerční banka", "PR", "R8100_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3810001.ToString, "8100", "03", "SEPA úhrada Komerční banka", "HB", "SCT_8100", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2837001.ToString, "8370", "01", "Tlačový výstup Oberbank", "PR", "R8370_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3837001.ToString, "8370", "03", "SEPA úhrada Oberbank", "HB", "SCT_8370", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2520001.ToString, "5200", "01", "Tlačový výstup OTP Banka", "PR", "R5200_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3520001.ToString, "5200", "03", "SEPA úhrada OTP Banka", "HB", "SCT_5200", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2650001.ToString, "6500", "01", "Tlačový výstup Poštová banka", "PR", "R6500_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3650001.ToString, "6500", "03", "SEPA úhrada Poštová banka", "HB", "SCT_6500", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2560001.ToString, "5600", "01", "Tlačový výstup Prima banka", "PR", "R5600_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3560001.ToString, "5600", "03", "SEPA úhrada Prima banka", "HB", "SCT_5600", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        ' Kod is passed as a string, so leading zeros such as in "0900" survive. They also carry
        ' into the file names "R0900_01" and "SCT_0900".
        lVytvoreneData.PridajRiadok({2090001.ToString, "0900", "01", "Tlačový výstup SLSP", "PR", "R0900_01", String.Empty, String.Empty, "False", "False", "False"})
        lVytvoreneData.PridajRiadok({3090001.ToString, "0900", "03", "SEPA úhrada Slovenská sporiteľňa", "HB", "SCT_0900", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3300002.ToString, "3000", "03", "SEPA úhrada SZRB", "HB", "SCT_3000", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2300001.ToString, "3000", "01", "Tlačový výstup SZRB", "PR", "R3000_01", String.Empty, String.Empty, "False", "False", "False"})
        lVytvoreneData.PridajRiadok({2110001.ToString, "1100", "01", "Tlačový výstup TatraBanka", "PR", "R1100_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3110001.ToString, "1100", "03", "SEPA úhrada Tatra banka", "HB", "SCT_1100", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2111101.ToString, "1111", "01", "Tlačový výstup UniCredit", "PR", "R1111_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3111101.ToString, "1111", "03", "SEPA úhrada UniCredit", "HB", "SCT_1111", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2310001.ToString, "3100", "01", "Tlačový výstup Sberbank", "PR", "R3100_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3310001.ToString, "3100", "03", "SEPA úhrada Sberbank", "HB", "SCT_3100", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2020001.ToString, "0200", "01", "Tlačový výstup VÚB", "PR", "R0200_01", String.Empty, String.Empty, "False", "False", "False"})
        lVytvoreneData.PridajRiadok({3020001.ToString, "0200", "03", "SEPA úhrada VÚB", "HB", "SCT_0200", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2550001.ToString, "5500", "01", "Tlačový výstup Raiffeisen CZ", "PR", "R5500_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3550001.ToString, "5500", "03", "SEPA úhrada Raiffeisen CZ", "HB", "SCT_5500", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2791001.ToString, "7910", "01", "Tlačový výstup Deutsche Bank AG, Praha", "PR", "R7910_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3791001.ToString, "7910", "03", "SEPA úhrada Deutsche Bank AG, Praha", "HB", "SCT_7910", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({2109001.ToString, "1090", "01", "Tlačový výstup Bank Zachodni WBK", "PR", "R1090_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3109001.ToString, "1090", "03", "SEPA úhrada Bank Zachodni WBK", "HB", "SCT_1090", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        ' Not every Kod has four digits. Here the five-digit "60000" is used in full in both file
        ' names, giving "R60000_01" and "SCT_60000".
        lVytvoreneData.PridajRiadok({26000001.ToString, "60000", "01", "Tlačový výstup BAWAG P.S.K.", "PR", "R60000_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({36000001.ToString, "60000", "03", "SEPA úhrada BAWAG P.S.K.", "HB", "SCT_60000", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        ' The eight-character Kod "00006678" is not copied into the file names. Those use the four
        ' digits "6678", so the name pattern cannot be derived from Kod alone for these longer
        ' codes.
        lVytvoreneData.PridajRiadok({2667801.ToString, "00006678", "01", "Tlačový výstup Commerzbank Tirschenreuth", "PR", "R6678_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3667802.ToString, "00006678", "03", "SEPA úhrada Commerzbank Tirschenreuth", "HB", "SCT_6678", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        ' The same shortening applies here: Kod "78140000" gives the file names "R7814_01" and
        ' "SCT_7814", which take only the first four digits.
        lVytvoreneData.PridajRiadok({2781401.ToString, "78140000", "01", "Tlačový výstup Commerzbank Schwandorf", "PR", "R7814_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({3781402.ToString, "78140000", "03", "SEPA úhrada Commerzbank Schwandorf", "HB", "SCT_7814", "XML", lPoleMask(1).ToString, "False", "false", "false"})
        ' The IdTypeHB here is nine digits long, and Kod "51250000" shortens to "5125" in the file
        ' names. Unlike most rows, the boolean columns are all capitalized "False".
        lVytvoreneData.PridajRiadok({251250000.ToString, "51250000", "01", "Tlačový výstup Taunus Sparkasse", "PR", "R5125_01", String.Empty, String.Empty, "False", "False", "False"})
        lVytvoreneData.PridajRiadok({351250000.ToString, "51250000", "03", "SEPA úhrada Taunus Sparkasse", "HB", "SCT_5125", "XML", lPoleMask(1).ToString, "False", "False", "False"})
        lVytvoreneData.PridajRiadok({330750000.ToString, "3075", "01", "Tlačový výstup BANCA GENERALI SPA", "PR", "R3075_01", String.Empty, String.Empty, "False", "false", "false"})
        lVytvoreneData.PridajRiadok({230750000.ToString, "3075", "03", "SEPA úhrada BANCA GENERALI SPA", "HB", "SCT_3075", "XML", lPoleMask(1).ToString, "False", "false", "false"})
    End Sub

    ''' <summary>
    ''' Builds the tImportVfpRok table of import agendas, keyed by Kod. Each Kod is tagged with an
    ''' Aplikacia enum value. The rows fall into three groups: the Fenrevel codes get 11, the Pu
    ''' codes get 13, and the Ju codes together with InePohladavkyZavazky get 14.
    ''' </summary>
    Public Shared Sub VytvorImportVfpRocna(ByVal lAplikaciaData As AplikaciaData)
        Dim lTyp = GetType(tImportVfpRok)
        ' The unit of work is created in a Using block, so it is disposed only after every row and
        ' enum value has been added. The other methods instead pass a new UnitOfWorkEcoSun
        ' straight into the constructor.
        Using lUnitOfWork = New UnitOfWorkEcoSun(lAplikaciaData)
            ' The two columns are Kod and Agenda. Kod is the value that the PridajEnum calls
            ' repeat to find the row they set.
            Dim lNovy = New TabulkaCiselnika(lAplikaciaData, True, {"Kod", "Agenda"}, lTyp, lUnitOfWork)

            ' Each PridajRiadok is directly followed by a PridajEnum with the same Kod string. If
            ' a Kod is renamed in one call, it must be renamed in the other as well, or the enum
            ' value will not land on this row.
            lNovy.PridajRiadok({"FenrevelSklady", "Sklady"})
            lNovy.PridajEnum("FenrevelSklady", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelMJ", "Merné jednotky"})
            lNovy.PridajEnum("FenrevelMJ", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelMatSkup", "Tovarové skupiny"})
            lNovy.PridajEnum("FenrevelMatSkup", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelCisSkupKariet", "Skupinové karty"})
            lNovy.PridajEnum("FenrevelCisSkupKariet", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelKarty", "Skladové karty"})
            lNovy.PridajEnum("FenrevelKarty", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelPriemCeny", "Priemerné ceny"})
            lNovy.PridajEnum("FenrevelPriemCeny", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelKomponentar", "Komponentár"})
            lNovy.PridajEnum("FenrevelKomponentar", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelVP", "Výrobné príkazy"})
            lNovy.PridajEnum("FenrevelVP", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelTypyDokladov", "Typy dokladov"})
            lNovy.PridajEnum("FenrevelTypyDokladov", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelParDok", "Parametre dokladov"})
            lNovy.PridajEnum("FenrevelParDok", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelPredkont", "Predkontácie"})
            lNovy.PridajEnum("FenrevelPredkont", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelOBJD", "Objednávky došlé / PFV"})
            lNovy.PridajEnum("FenrevelOBJD", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelOBJV", "Objednávky vystavené / PFD"})
            lNovy.PridajEnum("FenrevelOBJV", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelVE", "Doklady VE"})
            lNovy.PridajEnum("FenrevelVE", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelPE", "Doklady PE"})
            lNovy.PridajEnum("FenrevelPE", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelUhr", "Úhrady"})
            lNovy.PridajEnum("FenrevelUhr", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelVI", "Doklady VI"})
            lNovy.PridajEnum("FenrevelVI", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelPI", "Doklady PI"})
            lNovy.PridajEnum("FenrevelPI", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelInd_zoz", "Individuálne cenníky"})
            lNovy.PridajEnum("FenrevelInd_zoz", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelVyrCis", "Výrobné čísla"})
            lNovy.PridajEnum("FenrevelVyrCis", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelExtra_Cmat", "Ďalšie EAN"})
            lNovy.PridajEnum("FenrevelExtra_Cmat", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelPrepocty", "OASIS prepočty"})
            lNovy.PridajEnum("FenrevelPrepocty", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelKontrolaSaldo", "OASIS kontrola norritec"})
            lNovy.PridajEnum("FenrevelKontrolaSaldo", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelKontrolaDokl", "OASIS kontrola dokladov"})
            lNovy.PridajEnum("FenrevelKontrolaDokl", "Aplikacia", 11)
            lNovy.PridajRiadok({"FenrevelKontrolaDranodor", "OASIS kontrola skladov"})
            lNovy.PridajEnum("FenrevelKontrolaDranodor", "Aplikacia", 11)

            ' From here the Aplikacia value changes to 13. VytvorImportVfp uses the same value 13
            ' for its Em rows, but that is a separate table.
            lNovy.PridajRiadok({"PuPredkont", "Predkontácie PU"})
            lNovy.PridajEnum("PuPredkont", "Aplikacia", 13)
            lNovy.PridajRiadok({"PuPredkontHB", "Predkontácie HB"})
            lNovy.PridajEnum("PuPredkontHB", "Aplikacia", 13)
            lNovy.PridajRiadok({"PuParPok", "Parametre pokladní"})
            lNovy.PridajEnum("PuParPok", "Aplikacia", 13)
            lNovy.PridajRiadok({"PuParBan", "Parametre bánk"})
            lNovy.PridajEnum("PuParBan", "Aplikacia", 13)
            lNovy.PridajRiadok({"PuPokladne", "Pokladne"})
            lNovy.PridajEnum("PuPokladne", "Aplikacia", 13)
            lNovy.PridajRiadok({"PuBanky", "Banky"})
            lNovy.PridajEnum("PuBanky", "Aplikacia", 13)
            lNovy.PridajRiadok({"PuDennik", "Denník"})
            lNovy.PridajEnum("PuDennik", "Aplikacia", 13)
            lNovy.PridajRiadok({"PuDennikPS", "Denník poč.stavy"})
            lNovy.PridajEnum("PuDennikPS", "Aplikacia", 13)
            lNovy.PridajRiadok({"PuVykazy", "Súvaha a výsledovka"})
            lNovy.PridajEnum("PuVykazy", "Aplikacia", 13)
            lNovy.PridajRiadok({"PuDPH", "Pomocná evidencia DPH"})
            lNovy.PridajEnum("PuDPH", "Aplikacia", 13)
            lNovy.PridajRiadok({"PuPrepocty", "PU prepočty"})
            lNovy.PridajEnum("PuPrepocty", "Aplikacia", 13)

            ' The Aplikacia value 14 starts here and covers all remaining rows, including
            ' InePohladavkyZavazky, whose Kod lacks the Ju prefix.
            lNovy.PridajRiadok({"JuDennik", "Peňažný denník"})
            lNovy.PridajEnum("JuDennik", "Aplikacia", 14)
            ' This row has the same Agenda text as JuDennik. Rows are told apart only by Kod, so
            ' repeated Agenda text is allowed here.
            lNovy.PridajRiadok({"JuDennikPol", "Peňažný denník"})
            lNovy.PridajEnum("JuDennikPol", "Aplikacia", 14)
            lNovy.PridajRiadok({"JuPohyby", "Číselník pohybov"})
            lNovy.PridajEnum("JuPohyby", "Aplikacia", 14)
            lNovy.PridajRiadok({"JuAgendy", "Číselník agendy"})
            lNovy.PridajEnum("JuAgendy", "Aplikacia", 14)
            lNovy.PridajRiadok({"JuParDen", "Parametre denníka"})
            lNovy.PridajEnum("JuParDen", "Aplikacia", 14)
            lNovy.PridajRiadok({"JuDPH", "Pomocná evidencia DPH"})
            lNovy.PridajEnum("JuDPH", "Aplikacia", 14)
            lNovy.PridajRiadok({"JuSocialnyFond", "Sociálny fond"})
            lNovy.PridajEnum("JuSocialnyFond", "Aplikacia", 14)
            lNovy.PridajRiadok({"InePohladavkyZavazky", "Iné pohľadávky a záväzky"})
            lNovy.PridajEnum("InePohladavkyZavazky", "Aplikacia", 14)
            lNovy.PridajRiadok({"JuPrepocty", "JU prepočty"})
            lNovy.PridajEnum("JuPrepocty", "Aplikacia", 14)

        End Using
    End Sub

    ''' <summary>
    ''' Builds the tImportVfp table with the same Kod and Agenda layout as the yearly table. The Eco
    ''' codes are tagged Aplikacia 10 and the Em codes 13.
    ''' </summary>
    Public Shared Sub VytvorImportVfp(ByVal lAplikaciaData As AplikaciaData)
        ' The unit of work is created inline and not wrapped in a Using block, unlike
        ' VytvorImportVfpRocna.
        Dim lNovaTabulka = New TabulkaCiselnika(lAplikaciaData, True, {"Kod", "Agenda"}, GetType(tImportVfp), New UnitOfWorkEcoSun(lAplikaciaData))

        ' The same pattern applies as in the yearly table: the PridajEnum right after each row
        ' repeats the row's Kod to set its Aplikacia.
        lNovaTabulka.PridajRiadok({"EcoParFirmy", "Parametre firmy"})
        lNovaTabulka.PridajEnum("EcoParFirmy", "Aplikacia", 10)
        lNovaTabulka.PridajRiadok({"EcoUzivatelia", "Užívatelia"})
        lNovaTabulka.PridajEnum("EcoUzivatelia", "Aplikacia", 10)
        lNovaTabulka.PridajRiadok({"EcoHS", "Hospodárske strediská"})
        lNovaTabulka.PridajEnum("EcoHS", "Aplikacia", 10)
        lNovaTabulka.PridajRiadok({"EcoSyntUcty", "Syntetické účty"})
        lNovaTabulka.PridajEnum("EcoSyntUcty", "Aplikacia", 10)
        lNovaTabulka.PridajRiadok({"EcoAnalytUcty", "Analytické účty"})
        lNovaTabulka.PridajEnum("EcoAnalytUcty", "Aplikacia", 10)
        lNovaTabulka.PridajRiadok({"EcoDruhyDokladov", "Druhy účt. dokladov"})
        lNovaTabulka.PridajEnum("EcoDruhyDokladov", "Aplikacia", 10)
        lNovaTabulka.PridajRiadok({"EcoColSadzobnik", "Colný sadzobník"})
        lNovaTabulka.PridajEnum("EcoColSadzobnik", "Aplikacia", 10)
        lNovaTabulka.PridajRiadok({"EcoZakazky", "Zákazky"})
        lNovaTabulka.PridajEnum("EcoZakazky", "Aplikacia", 10)
        lNovaTabulka.PridajRiadok({"EcoOrgJed", "Organizačné jednotky"})
        lNovaTabulka.PridajEnum("EcoOrgJed", "Aplikacia", 10)
        lNovaTabulka.PridajRiadok({"EcoSkupPart", "Skupiny partnerov"})
        lNovaTabulka.PridajEnum("EcoSkupPart", "Aplikacia", 10)
        lNovaTabulka.PridajRiadok({"EcoOrganizacie", "Organizácie"})
        lNovaTabulka.PridajEnum("EcoOrganizacie", "Aplikacia", 10)
        lNovaTabulka.PridajRiadok({"EcoHistoriaCien", "História cien"})
        lNovaTabulka.PridajEnum("EcoHistoriaCien", "Aplikacia", 10)

        ' The three Em rows switch Aplikacia from 10 to 13.
        lNovaTabulka.PridajRiadok({"EmCiselniky", "Číselníky majetok"})
        lNovaTabulka.PridajEnum("EmCiselniky", "Aplikacia", 13)
        lNovaTabulka.PridajRiadok({"EmOdpisovany", "Odpisovaný majetok"})
        lNovaTabulka.PridajEnum("EmOdpisovany", "Aplikacia", 13)
        lNovaTabulka.PridajRiadok({"EmOstatny", "Ostatný majetok"})
        lNovaTabulka.PridajEnum("EmOstatny", "Aplikacia", 13)

    End Sub

    ''' <summary>
    ''' Builds the tMena currency table. Each row gives a three-letter ISO 4217 code, a display name
    ''' and PocetMeny, which is "1" in every row here.
    ''' </summary>
    Public Shared Sub VytvorMeny(ByVal lAplikaciaData As AplikaciaData)
        ' The column order is KodMeny, Nazov, PocetMeny, so each row array must keep the code
        ' first and the count last.
        Dim lNovaTabulka = New TabulkaCiselnika(lAplikaciaData,
          True, {"KodMeny", "Nazov", "PocetMeny"}, GetType(tMena), New UnitOfWorkEcoSun(lAplikaciaData))

        ' This row and the SEK row give their names as literal text. All other rows read the name
        ' from a My.Resources string property, so changing those names means editing the resource
        ' file, not this method.
        lNovaTabulka.PridajRiadok({"EUR", "euro", "1"})
        ' The My.Resources property names are written with Slovak diacritics, and a row breaks at
        ' compile time if the matching resource entry is renamed or removed.
        lNovaTabulka.PridajRiadok({"USD", My.Resources.americký_dolár, "1"})
        lNovaTabulka.PridajRiadok({"JPY", My.Resources.japonský_jen, "1"})
        lNovaTabulka.PridajRiadok({"BGN", My.Resources.bulharský_lev, "1"})
        lNovaTabulka.PridajRiadok({"CZK", My.Resources.česká_koruna, "1"})
        lNovaTabulka.PridajRiadok({"DKK", My.Resources.dánska_koruna, "1"})
        lNovaTabulka.PridajRiadok({"GBP", My.Resources.libra_šterlingov, "1"})
        lNovaTabulka.PridajRiadok({"HUF", My.Resources.maďarský_forint, "1"})
        lNovaTabulka.PridajRiadok({"LTL", My.Resources.litovský_litas, "1"})
        lNovaTabulka.PridajRiadok({"LVL", My.Resources.lotyšský_lats, "1"})
        lNovaTabulka.PridajRiadok({"PLN", My.Resources.poľský_zlotý, "1"})
        lNovaTabulka.PridajRiadok({"RON", My.Resources.nový_rumunský_lei, "1"})
        lNovaTabulka.PridajRiadok({"SEK", "švédska koruna", "1"})
        lNovaTabulka.PridajRiadok({"CHF", My.Resources.švajčiarsky_frank, "1"})
        lNovaTabulka.PridajRiadok({"NOK", My.Resources.nórska_koruna, "1"})
        lNovaTabulka.PridajRiadok({"HRK", My.Resources.chorvátska_kuna, "1"})
        lNovaTabulka.PridajRiadok({"RUB", My.Resources.ruský_rubeľ, "1"})
        lNovaTabulka.PridajRiadok({"TRY", My.Resources.turecká_líra, "1"})
        lNovaTabulka.PridajRiadok({"AUD", My.Resources.austrálsky_dolár, "1"})
        lNovaTabulka.PridajRiadok({"BRL", My.Resources.brazílsky_real, "1"})
        lNovaTabulka.PridajRiadok({"CAD", My.Resources.kanadský_dolár, "1"})
        lNovaTabulka.PridajRiadok({"CNY", My.Resources.čínsky_jüan, "1"})
        lNovaTabulka.PridajRiadok({"HKD", My.Resources.hongkongský_dolár, "1"})
        lNovaTabulka.PridajRiadok({"IDR", My.Resources.indonézska_rupia, "1"})
        lNovaTabulka.PridajRiadok({"ILS", My.Resources.izraelský_šekel, "1"})
        lNovaTabulka.PridajRiadok({"INR", My.Resources.indická_rupia, "1"})
        lNovaTabulka.PridajRiadok({"KRW", My.Resources.juhokórejský_won, "1"})
        lNovaTabulka.PridajRiadok({"MXN", My.Resources.mexické_peso, "1"})
        lNovaTabulka.PridajRiadok({"MYR", My.Resources.malajzijský_ringgit, "1"})
        lNovaTabulka.PridajRiadok({"NZD", My.Resources.novozélandský_dolár, "1"})
        lNovaTabulka.PridajRiadok({"PHP", My.Resources.filipínske_peso, "1"})
        lNovaTabulka.PridajRiadok({"SGD", My.Resources.singapurský_dolár, "1"})
        lNovaTabulka.PridajRiadok({"THB", My.Resources.thajský_baht, "1"})
        lNovaTabulka.PridajRiadok({"ZAR", My.Resources.juhoafrický_rand, "1"})
        lNovaTabulka.PridajRiadok({"ISK", My.Resources.islandská_koruna, "1"})

    End Sub

    ''' <summary>
    ''' Builds the tDphSadzba VAT-rate table. Rows are keyed by Percento together with PlatnostOd,
    ''' and each row is then given a TypDph value and, for most rows, an Uroven value through
    ''' PridajEnum.
    ''' </summary>
    Public Shared Sub VytvorDPHSadzba(ByVal lAplikaciaData As AplikaciaData)
        ' Percento and PlatnostOd are written as text with a comma decimal separator and
        ' day.month.year order. The PridajEnum calls repeat those exact strings, so any change in
        ' format must be made in both places.
        Dim lNovaTabulka = New TabulkaCiselnika(lAplikaciaData, True, {"Percento", "PlatnostOd", "PlatnostDo"}, GetType(tDphSadzba), New UnitOfWorkEcoSun(lAplikaciaData))

        ' Every row here passes 1 as the extra PridajRiadok argument. Every row also shares the
        ' same far-future PlatnostDo string, so none of the rates has an end date.
        lNovaTabulka.PridajRiadok({"20,00", "01.01.2011", "09.09.9999"}, 1)
        ' This call takes two key strings, not one, because the Percento alone is not enough to
        ' pick a row when rates share a start date. The key here is "20,00" plus its PlatnostOd.
        lNovaTabulka.PridajEnum("20,00", "01.01.2011", "TypDph", 100)
        lNovaTabulka.PridajEnum("20,00", "01.01.2011", "Uroven", 1)

        lNovaTabulka.PridajRiadok({"10,00", "01.01.2005", "09.09.9999"}, 1)
        lNovaTabulka.PridajEnum("10,00", "01.01.2005", "TypDph", 200)
        lNovaTabulka.PridajEnum("10,00", "01.01.2005", "Uroven", 1)

        ' The zero rate gets only a TypDph value (300) and is the only row with no Uroven call.
        lNovaTabulka.PridajRiadok({"00,00", "01.01.1996", "09.09.9999"}, 1)
        lNovaTabulka.PridajEnum("00,00", "01.01.1996", "TypDph", 300)

        ' The three rows from here on share one PlatnostOd, so Percento is what separates their
        ' keys. This row takes TypDph 100 and Uroven 1, the same values as the "20,00" row.
        lNovaTabulka.PridajRiadok({"23,00", "01.01.2025", "09.09.9999"}, 1)
        lNovaTabulka.PridajEnum("23,00", "01.01.2025", "TypDph", 100)
        lNovaTabulka.PridajEnum("23,00", "01.01.2025", "Uroven", 1)

        lNovaTabulka.PridajRiadok({"19,00", "01.01.2025", "09.09.9999"}, 1)
        lNovaTabulka.PridajEnum("19,00", "01.01.2025", "TypDph", 200)
        lNovaTabulka.PridajEnum("19,00", "01.01.2025", "Uroven", 1)

        ' Worked example: "19,00" and "5,00" have the same start date and the same TypDph 200.
        ' Only Uroven differs between them, 1 for "19,00" and 2 for "5,00", and this is the only
        ' row given Uroven 2.
        lNovaTabulka.PridajRiadok({"5,00", "01.01.2025", "09.09.9999"}, 1)
        lNovaTabulka.PridajEnum("5,00", "01.01.2025", "TypDph", 200)
        lNovaTabulka.PridajEnum("5,00", "01.01.2025", "Uroven", 2)

    End Sub

End Class

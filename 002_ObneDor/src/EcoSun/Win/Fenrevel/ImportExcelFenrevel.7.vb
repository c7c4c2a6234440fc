' Imports rows of an Excel sheet into a catalog card's additional units of measure, and into
' parameter groups and parameter definitions. Column identifiers and row bounds come from the
' settings document xDoc, under one ImportXLS node per import. Both methods use the same
' base-class sequence: choose the sheet with SetSheet, open the log with PripravLogSubor, read
' settings with GetNodeValue, then read cells with GetCellValue inside a splash-progress loop.
' Each accepted row is committed in the shared unit of work, and the log is closed and shown at
' the end. Option Compare Text makes = and Select Case string tests case-insensitive, but
' String.Equals calls stay case-sensitive.
Option Compare Text

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Partial Friend Class ImportExcelFenrevel
    Inherits ImportExcel
    ''' <summary>
    ''' Each sheet row names a catalog card by number, a type letter, a unit and its reference unit,
    ''' and pricing and packaging details. The row is checked, and the matching tMjPV row of the
    ''' card is updated or a new one is created. A rejected row adds to BolaChybaNejaka and logs its
    ''' row number, except a row with no card number.
    ''' </summary>
    Private Sub ImportXlsVedlajsieMJ(ByVal openFileDialog As OpenFileDialog)
        ' When the base-class prompt for the "MJ" import returns False, the method ends before any
        ' log file is prepared.
        If MyBase.Otazocka(openFileDialog, "MJ") = False Then
            Exit Sub
        End If
        MyBase.PripravLogSubor()

        Dim root As String
        Dim detail As String
        root = "ImportXLS/VedlajsieMJ/"
        detail = String.Format("{0}Stlpce/", root)

        ' If this returns False the method ends here, after the log file has already been
        ' prepared.
        If MyBase.SetSheet(openFileDialog, root, False) = False Then
            Exit Sub
        End If

        Dim maxPocet As Integer
        Dim prvyDatRiadok As Integer
        Dim i As Integer
        Dim cisloKartyCol As String
        Dim typCol As String
        Dim mjKodCol As String
        Dim refMJkodCol As String
        Dim funkcia As String
        Dim konstanta As String
        Dim uplatnitNa As String
        Dim zadavatObeMJ As String
        Dim EAN As String
        Dim obal As String
        Dim hmotnost As String
        Dim objem As String
        Dim plocha As String
        Dim vypocetCeny As String
        Dim prirazka As String
        Dim zaokruhlenie As String
        Dim cena As String
        Dim TypceCeny As String
        Dim CenovaHladina As String
        Dim MJnaTlacStitkov As String
        Dim PocetJednotiekTlStitkov As String
        Dim ExportnaEshop As String


        ' maxPocet is the number of rows to scan after the first data row. Every other setting is
        ' a column identifier handed to GetCellValue. CInt throws if either row setting is not
        ' numeric.
        maxPocet = CInt(MyBase.GetNodeValue(xDoc, root, "MaxPocetZaznamov"))
        prvyDatRiadok = CInt(MyBase.GetNodeValue(xDoc, root, "PrvyRiadokDat"))
        cisloKartyCol = MyBase.GetNodeValue(xDoc, detail, "CisloKarty")
        typCol = MyBase.GetNodeValue(xDoc, detail, "Typ")
        mjKodCol = MyBase.GetNodeValue(xDoc, detail, "MJkod")
        refMJkodCol = MyBase.GetNodeValue(xDoc, detail, "ReferencnaMJ")
        funkcia = MyBase.GetNodeValue(xDoc, detail, "Funkcia")
        konstanta = MyBase.GetNodeValue(xDoc, detail, "Konstanta")
        uplatnitNa = MyBase.GetNodeValue(xDoc, detail, "UplatnitNa")
        zadavatObeMJ = MyBase.GetNodeValue(xDoc, detail, "ZadavatObeMJ")
        EAN = MyBase.GetNodeValue(xDoc, detail, "EAN")
        obal = MyBase.GetNodeValue(xDoc, detail, "Obal")
        hmotnost = MyBase.GetNodeValue(xDoc, detail, "Hmotnost")
        objem = MyBase.GetNodeValue(xDoc, detail, "Objem")
        plocha = MyBase.GetNodeValue(xDoc, detail, "Plocha")
        vypocetCeny = MyBase.GetNodeValue(xDoc, detail, "VypocetCeny")
        prirazka = MyBase.GetNodeValue(xDoc, detail, "Prirazka")
        zaokruhlenie = MyBase.GetNodeValue(xDoc, detail, "Zaokruhlenie")
        cena = MyBase.GetNodeValue(xDoc, detail, "PredajnaCena")
        TypceCeny = MyBase.GetNodeValue(xDoc, detail, "TypCeny")
        CenovaHladina = MyBase.GetNodeValue(xDoc, detail, "CenovaHladina")
        MJnaTlacStitkov = MyBase.GetNodeValue(xDoc, detail, "MJpreTlacStitkov")
        PocetJednotiekTlStitkov = MyBase.GetNodeValue(xDoc, detail, "PocetJednPreTlacStitkov")
        ExportnaEshop = MyBase.GetNodeValue(xDoc, detail, "ExportNaEshop")

        Dim countOK As Integer
        ' One unit of work serves the whole import. It is committed after each accepted row, so
        ' rows finished before an exception remain saved.
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False

        AplikaciaWin.SplashInit(maxPocet, "Import dát z Excelu", "Merné jednotky", "", True, False)
        countOK = 0
        ' Both bounds are inclusive. With prvyDatRiadok 2 and maxPocet 100, rows 2 to 102 are
        ' scanned (101 rows), while the splash counter was initialised with 100.
        For i = prvyDatRiadok To maxPocet + prvyDatRiadok
            Dim itemCisloKarty As String
            itemCisloKarty = MyBase.GetCellValue(sheet, i, cisloKartyCol)
            Dim itemTyp As String
            itemTyp = MyBase.GetCellValue(sheet, i, typCol)
            Dim itemMJkod As String
            itemMJkod = MyBase.GetCellValue(sheet, i, mjKodCol)
            Dim itemRefMJ As String
            itemRefMJ = MyBase.GetCellValue(sheet, i, refMJkodCol)
            Dim itemFunkcia As String
            itemFunkcia = MyBase.GetCellValue(sheet, i, funkcia)
            Dim itemKonstanta As String
            itemKonstanta = MyBase.GetCellValue(sheet, i, konstanta)
            Dim itemUplatnitNa As String
            itemUplatnitNa = MyBase.GetCellValue(sheet, i, uplatnitNa)
            Dim itemObeMJ As String
            itemObeMJ = MyBase.GetCellValue(sheet, i, zadavatObeMJ)
            Dim itemEAN As String
            itemEAN = MyBase.GetCellValue(sheet, i, EAN)
            Dim itemObal As String
            itemObal = MyBase.GetCellValue(sheet, i, obal)
            Dim itemHmotnost As String
            itemHmotnost = MyBase.GetCellValue(sheet, i, hmotnost)
            Dim itemObjem As String
            itemObjem = MyBase.GetCellValue(sheet, i, objem)
            Dim itemPlocha As String
            itemPlocha = MyBase.GetCellValue(sheet, i, plocha)
            Dim itemVypoctoCeny As String
            itemVypoctoCeny = MyBase.GetCellValue(sheet, i, vypocetCeny)
            Dim itemPrirazka As String
            itemPrirazka = MyBase.GetCellValue(sheet, i, prirazka)
            Dim itemZaokruhlenie As String
            itemZaokruhlenie = MyBase.GetCellValue(sheet, i, zaokruhlenie)
            Dim itemCena As String
            itemCena = MyBase.GetCellValue(sheet, i, cena)
            Dim itemTypCeny As String
            itemTypCeny = MyBase.GetCellValue(sheet, i, TypceCeny)
            Dim itemCenovaHladina As String
            itemCenovaHladina = MyBase.GetCellValue(sheet, i, CenovaHladina)
            Dim itemMJtlacStitkov As String
            itemMJtlacStitkov = MyBase.GetCellValue(sheet, i, MJnaTlacStitkov)
            Dim itemPocetJednotiekTacStitkov As String
            itemPocetJednotiekTacStitkov = MyBase.GetCellValue(sheet, i, PocetJednotiekTlStitkov)
            Dim itemExportNaEshop As String
            itemExportNaEshop = MyBase.GetCellValue(sheet, i, ExportnaEshop)

            ' Upper-casing matters because the type checks below use String.Equals, which ignores
            ' Option Compare Text; for example "oo" becomes "OO" and passes.
            itemTyp = itemTyp?.ToUpper()

            Dim itemCartdDocument As TKatalog
            Dim mj As tMJ
            Dim referencnyMJ As tMJ
            Dim obalKatalogovaKarta As tKatalog
            Dim itemMJPV As tMjPV
            itemCartdDocument = Nothing
            itemMJPV = Nothing

            AplikaciaWin.SplashUpdate(String.Format("Riadok: {0}", i), "", i, False)

            'zaznamy, ktore nemaju zadany kod karty, sa neberu
            If itemCisloKarty.IsEmpty() Then
                ' A row with an empty card number is skipped silently, without counting an error.
                Continue For
            Else
                'najdi zaznam
                itemCartdDocument = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo=?", itemCisloKarty))

                ' The card is looked up by exact Cislo. A missing card counts an error and skips
                ' the row.
                If itemCartdDocument Is Nothing Then
                    BolaChybaNejaka += 1
                    MyBase.zapisLogovyRiadok(String.Format("Riadok {0}: Katalogová karta sa nenašla.", i))
                    Continue For
                End If
            End If

            ' Only M (plain unit), B (package), OO and ON (packaging types) pass. Any other value
            ' is logged and the row is skipped.
            If itemTyp.Equals("M") = False AndAlso itemTyp.Equals("B") = False AndAlso itemTyp.Equals("OO") = False AndAlso itemTyp.Equals("ON") = False Then
                BolaChybaNejaka += 1
                MyBase.zapisLogovyRiadok(String.Format("Riadok {0}: Typ mernej jednotky nie je správne zadaný.", i))
                Continue For
            Else
                'test spravnosti zadaneho kodu mernej jednotky
                mj = Nothing
                ' mj stays Nothing for an unknown code and is checked below together with the
                ' reference unit.
                mj = uow.FindObject(Of tMJ)(CriteriaOperator.Parse("Kod=?", itemMJkod))

                'test spravnosti zadaneho kodu referencnej namernej jednotky
                referencnyMJ = Nothing
                ' The reference unit must already belong to the card, either as its base MJ or, in
                ' the loop below, as one of VsetkyMJ. Codes are matched with case-sensitive
                ' Equals, and since the loop does not stop, the last match wins.
                If itemCartdDocument.MJ.Kod.Equals(itemRefMJ) Then    'test ci neni uz zadana merna jednotka v karte
                    referencnyMJ = itemCartdDocument.MJ
                End If
                If referencnyMJ Is Nothing Then
                    For Each polPV As tMjPV In itemCartdDocument.VsetkyMJ
                        If polPV.MJ.Kod.Equals(itemRefMJ) Then
                            referencnyMJ = polPV.MJ
                        Else
                        End If
                    Next
                End If

                ' For M, B and OO, the unit, the reference unit and a positive constant are all
                ' required; a constant of "0" rejects the row. ON rows bypass this check because
                ' their unit, reference and constant are replaced further down.
                If ((mj Is Nothing) OrElse (referencnyMJ Is Nothing) OrElse (itemKonstanta.ToDecimal() <= 0)) _
                    AndAlso itemTyp.Equals("ON") = False Then
                    BolaChybaNejaka += 1
                    MyBase.zapisLogovyRiadok(String.Format("Riadok {0}: Merná jednotka, Referenčná jednotka a Konštanta musí byť zadaná.", i))
                    Continue For
                Else
                    ' Only when both units are known, a unit equal to its own reference unit is
                    ' rejected; this also applies to ON rows that give both.
                    If mj IsNot Nothing AndAlso referencnyMJ IsNot Nothing Then
                        If mj.Equals(referencnyMJ) Then
                            BolaChybaNejaka += 1
                            MyBase.zapisLogovyRiadok(String.Format("Riadok {0}: Merná jednotka nesmie byť rovnaká ako referenčná merná jednotka.", i))
                            Continue For
                        End If
                    End If
                End If

                obalKatalogovaKarta = Nothing

                'test spravnosti zadaneho kodu katalogovej karty obalu
                If itemTyp.Equals("OO") OrElse itemTyp.Equals("ON") Then
                    ' OO and ON rows need the packaging card, found by Cislo from the Obal column.
                    ' An ON row later takes its reference unit from this card.
                    obalKatalogovaKarta = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo=?", itemObal))

                    If obalKatalogovaKarta Is Nothing Then
                        BolaChybaNejaka += 1
                        MyBase.zapisLogovyRiadok(String.Format("Riadok {0}: Obal musí mať zadanú kartu obalu.", i))
                        Continue For
                    End If
                End If

                'vytvorenieMerneJednotkyPreRiadokUplatnenia
                Dim najdenaAktualnaMJ As Boolean
                najdenaAktualnaMJ = False
                ' Reuses an existing row of the card: one with the same unit or, for ON, any
                ' existing non-separable packaging row. A repeated import therefore updates that
                ' row. The loop does not stop, so the last match is used.
                For Each pvmj As tMjPV In itemCartdDocument.VsetkyMJ
                    If (pvmj.MJ.Equals(mj)) OrElse (itemTyp.Equals("ON") AndAlso pvmj.Typ = eTypMJ.ObalNeoddeliteľný) Then
                        itemMJPV = pvmj
                        najdenaAktualnaMJ = True
                    Else

                    End If
                Next
                ' A new row gets its Guid before the EAN check, so JeDuplicitnyEAN receives this
                ' row's Oid in every case.
                If najdenaAktualnaMJ = False Then
                    itemMJPV = New tMjPV(uow)
                    itemMJPV.Oid = Guid.NewGuid
                    itemMJPV.Katalog = itemCartdDocument
                    itemCartdDocument.VsetkyMJ.Add(itemMJPV)
                End If

                ' An EAN is stored only for B rows. When duplicates are not allowed, a duplicate
                ' is logged and clears the EAN, but the row is still saved and counted as
                ' imported.
                If itemTyp = "B" AndAlso itemEAN.IsNotEmpty() Then
                    If oAplikaciaData.Nastavenia.GlobalOasis.PovolitDuplicityEAN = False Then
                        If JeDuplicitnyEAN(uow, itemEAN, itemMJPV.Oid) Then
                            BolaChybaNejaka += 1
                            MyBase.zapisLogovyRiadok(String.Format("Riadok {0}: Balenie musí mať unikátny EAN.", i))
                            itemMJPV.Ean = Nothing
                        Else
                            itemMJPV.Ean = itemEAN
                        End If
                    Else
                        itemMJPV.Ean = itemEAN
                    End If
                End If

                ' Values from the row are applied here; for ON rows, the block below replaces the
                ' unit, reference unit and constant.
                itemMJPV.MJ = mj
                itemMJPV.ReferencnaMJ = referencnyMJ
                itemMJPV.Konstanta = itemKonstanta.ToDecimal()
                If itemTyp.Equals("OO") OrElse itemTyp.Equals("ON") Then
                    itemMJPV.Obal = obalKatalogovaKarta
                End If

                ' mj is reused to hold the unit with code "ks", which only the ON branch reads.
                mj = uow.FindObject(Of tMJ)(CriteriaOperator.Parse("Kod=?", "ks"))
                ' An ON row ends as the "ks" unit against the packaging card's own unit with
                ' Konstanta 1, whatever its unit and constant cells held.
                If itemTyp.Equals("ON") Then
                    itemMJPV.MJ = mj
                    itemMJPV.ReferencnaMJ = obalKatalogovaKarta.MJ
                    itemMJPV.Konstanta = Decimal.One
                    itemMJPV.Funkcia = eFunkciaMJ.Krát
                End If

                Select Case itemTyp
                    Case "M"
                        itemMJPV.Typ = eTypMJ.MJ
                    Case "B"
                        itemMJPV.Typ = eTypMJ.balenie
                    Case "OO"
                        itemMJPV.Typ = eTypMJ.ObalOddeliteľný
                    Case "ON"
                        itemMJPV.Typ = eTypMJ.ObalNeoddeliteľný
                    Case Else
                        itemMJPV.Typ = eTypMJ.MJ
                End Select

                ' This runs for every type, including ON, so the Funkcia cell replaces the Krát
                ' set above. "/" gives Deleno; anything else gives Krát.
                Select Case itemFunkcia
                    Case "*"
                        itemMJPV.Funkcia = eFunkciaMJ.Krát
                    Case "/"
                        itemMJPV.Funkcia = eFunkciaMJ.Deleno
                    Case Else
                        itemMJPV.Funkcia = eFunkciaMJ.Krát
                End Select

                'UplatnitNa
                itemUplatnitNa = itemUplatnitNa?.ToUpper()

                ' P means receipt, V means issue, and PV or any other value means both.
                Select Case itemUplatnitNa
                    Case "P"
                        itemMJPV.UplatnitNa = eUplatnitMJ.Príjem
                    Case "V"
                        itemMJPV.UplatnitNa = eUplatnitMJ.Výdaj
                    Case "PV"
                        itemMJPV.UplatnitNa = eUplatnitMJ.PríjemVýdaj
                    Case Else
                        itemMJPV.UplatnitNa = eUplatnitMJ.PríjemVýdaj
                End Select

                'Zadavaj obe
                itemObeMJ = itemObeMJ?.ToLower()

                ' Only "áno" or "ano" enables entering both units; every other value, including
                ' empty, sets False.
                Select Case itemObeMJ
                    Case "áno", "ano"
                        itemMJPV.ZadavatObeMJ = True
                    Case "nie"
                        itemMJPV.ZadavatObeMJ = False
                    Case Else
                        itemMJPV.ZadavatObeMJ = False
                End Select

                'Vypocet ceny
                Select Case itemVypoctoCeny
                    ' Price-mode codes 1 to 4 come from the VypocetCeny column. Each mode reads
                    ' only its own extra columns: 2 uses markup and rounding, 3 uses fixed price
                    ' and price type, 4 uses price level. Properties of the other modes keep their
                    ' previous values, and an unknown code falls back to Prepočet.
                    Case "1"
                        itemMJPV.VypocetCeny = eVypocetCenyMJPV.Prepočet
                    Case "2"
                        itemMJPV.VypocetCeny = eVypocetCenyMJPV.PrepočetKoeficient
                        itemMJPV.Prirazka = itemPrirazka.ToDecimal()

                        'Zaokruhlenie
                        itemZaokruhlenie = itemZaokruhlenie?.ToLower()

                        ' Rounding names are accepted with or without diacritics; an unknown name
                        ' means no rounding.
                        Select Case itemZaokruhlenie
                            Case "nezaokrúhlovať", "nezaokruhlovat"
                                itemMJPV.Zaokruhlenie = eZaokruhlenieCenyMJPV.Nezaokrúhlovať
                            Case "celé", "cele"
                                itemMJPV.Zaokruhlenie = eZaokruhlenieCenyMJPV.Celé
                            Case "celénahor", "celenahor"
                                itemMJPV.Zaokruhlenie = eZaokruhlenieCenyMJPV.CeléNahor
                            Case "celénadol", "celenadol"
                                itemMJPV.Zaokruhlenie = eZaokruhlenieCenyMJPV.CeléNadol
                            Case "desatiny"
                                itemMJPV.Zaokruhlenie = eZaokruhlenieCenyMJPV.desatiny
                            Case "desatinynahor"
                                itemMJPV.Zaokruhlenie = eZaokruhlenieCenyMJPV.desatinynahor
                            Case "desatinynadol"
                                itemMJPV.Zaokruhlenie = eZaokruhlenieCenyMJPV.desatinynadol
                            Case "stotiny"
                                itemMJPV.Zaokruhlenie = eZaokruhlenieCenyMJPV.stotiny
                            Case "tisíciny", "tisiciny"
                                itemMJPV.Zaokruhlenie = eZaokruhlenieCenyMJPV.Tisíciny
                            Case Else
                                itemMJPV.Zaokruhlenie = eZaokruhlenieCenyMJPV.Nezaokrúhlovať
                        End Select
                    Case "3"
                        itemMJPV.VypocetCeny = eVypocetCenyMJPV.PevnáCena
                        itemMJPV.PredajnaCena = itemCena.ToDecimal()

                        'Typ ceny
                        itemTypCeny = itemTypCeny?.ToLower()

                        ' Only "sdph" marks the fixed price as including VAT; anything else means
                        ' without VAT.
                        Select Case itemTypCeny
                            Case "sdph"
                                itemMJPV.TypCeny = eTypCenyMJPV.SDPH
                            Case "bezdph"
                                itemMJPV.TypCeny = eTypCenyMJPV.BezDPH
                            Case Else
                                itemMJPV.TypCeny = eTypCenyMJPV.BezDPH
                        End Select
                    Case "4"
                        itemMJPV.VypocetCeny = eVypocetCenyMJPV.CenováHladina
                        'CenovaHladina

                        itemCenovaHladina = itemCenovaHladina?.ToLower()

                        ' cena1 to cena8 select price levels 1 to 8; any other text selects level
                        ' 1.
                        Select Case itemCenovaHladina
                            Case "cena1"
                                itemMJPV.CenovaHladina = eCenoveHladiny.Cena_1
                            Case "cena2"
                                itemMJPV.CenovaHladina = eCenoveHladiny.Cena_2
                            Case "cena3"
                                itemMJPV.CenovaHladina = eCenoveHladiny.Cena_3
                            Case "cena4"
                                itemMJPV.CenovaHladina = eCenoveHladiny.Cena_4
                            Case "cena5"
                                itemMJPV.CenovaHladina = eCenoveHladiny.Cena_5
                            Case "cena6"
                                itemMJPV.CenovaHladina = eCenoveHladiny.Cena_6
                            Case "cena7"
                                itemMJPV.CenovaHladina = eCenoveHladiny.Cena_7
                            Case "cena8"
                                itemMJPV.CenovaHladina = eCenoveHladiny.Cena_8
                            Case Else
                                itemMJPV.CenovaHladina = eCenoveHladiny.Cena_1
                        End Select
                    Case Else
                        itemMJPV.VypocetCeny = eVypocetCenyMJPV.Prepočet
                End Select

                'vlozenieParametrovPre obal
                itemMJPV.Objem = GetCDec(itemObjem)
                ' Volume, area, weight, label count and the e-shop flag are written for every
                ' type, not only packaging, through GetCDec and GetCBool.
                itemMJPV.Plocha = GetCDec(itemPlocha)
                itemMJPV.Hmotnost = GetCDec(itemHmotnost)
                itemMJPV.PocetJednPreTlacStitkov = GetCDec(itemPocetJednotiekTacStitkov)
                itemMJPV.ExportNaEshop = GetCBool(itemExportNaEshop)

                Dim itemMJPreTlacStitkov As tMJ
                itemMJPreTlacStitkov = Nothing
                itemMJPreTlacStitkov = uow.FindObject(Of tMJ)(CriteriaOperator.Parse("Kod=?", itemMJtlacStitkov))
                ' An unknown or absent label unit code clears MJPreTlacStitkov. A found unit is
                ' accepted only with a positive KoeficientPreTlacStitkov; otherwise an error is
                ' logged and the previous value stays.
                If itemMJPreTlacStitkov Is Nothing OrElse (itemMJPreTlacStitkov IsNot Nothing AndAlso itemMJPreTlacStitkov.KoeficientPreTlacStitkov > 0) Then
                    itemMJPV.MJPreTlacStitkov = itemMJPreTlacStitkov
                Else
                    If itemMJtlacStitkov.IsNotEmpty() Then
                        BolaChybaNejaka += 1
                        MyBase.zapisLogovyRiadok(String.Format("Riadok {0}: Referenčná merná jednotka pre tlač lístkov nebola správne zadaná (POZOR: musí mať koeficient).", i))
                    End If

                End If

                ' The row counts as imported even when an EAN or label-unit error was logged for
                ' it.
                countOK = countOK + 1

                ' The commit saves every object changed or created for this row, including a new
                ' tMjPV added to the card.
                uow.CommitChanges()
            End If
        Next
        ' Only countOK is passed to the closing log line; the error total is kept in
        ' BolaChybaNejaka.
        MyBase.KoniecLogSubor(countOK, False)
        MyBase.ukazLogovySubor()
    End Sub

    ''' <summary>
    ''' Each row names a parameter group, a parameter, a type letter and a value list. The group and
    ''' the parameter within it are found or created, and the parameter's type and list are set.
    ''' Here the sheet is selected before the log is prepared, so a failed selection leaves no log.
    ''' </summary>
    Private Sub ImportXlsDefinicieParametrov(ByVal fileDialog As OpenFileDialog)

        Dim root As String
        Dim detail As String
        root = "ImportXLS/DefinicieParametrov/"
        detail = String.Format("{0}Stlpce/", root)

        If MyBase.SetSheet(OpenFileDialog, root, False) = False Then
            Exit Sub
        End If
        MyBase.PripravLogSubor()

        ' The sheet's row count read here is replaced by the configured value below.
        Dim poc As Integer = MyBase.SheetPocetRiadkov()
        Dim prvyDatRiadok As Integer
        Dim countOK, countErr As Integer


        poc = CInt(MyBase.GetNodeValue(xDoc, root, "MaxPocetZaznamov"))
        prvyDatRiadok = CInt(MyBase.GetNodeValue(xDoc, root, "PrvyRiadokDat"))
        ' With MaxPocetZaznamov 100 and PrvyRiadokDat 2, poc becomes 99 and the loop covers rows 2
        ' to 100. The setting therefore acts as the last row number here.
        poc = poc - (prvyDatRiadok - 1)
        'V prvom riadku je nazov stlpca 
        Dim colParamSkupina As String = MyBase.GetNodeValue(xDoc, detail, "ParameterSkupina")
        Dim colParamNazov As String = MyBase.GetNodeValue(xDoc, detail, "ParameterNazov")
        Dim colParamTyp As String = MyBase.GetNodeValue(xDoc, detail, "ParameterTyp")
        Dim colParamZoznam As String = MyBase.GetNodeValue(xDoc, detail, "ParameterZoznam")

        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = True
        ' The waiting state set here is reset by Cakaj(False) after the log is shown.
        Info.Cakaj(True, "Import definicie paramentrov")
        AplikaciaWin.SplashInit(poc, "Import definicie paramentrov", "DefinicieParametrov", "", True, True)
        For i = prvyDatRiadok To poc + prvyDatRiadok - 1
            Dim SkupinaNazov As String = MyBase.GetCellValue(sheet, i, colParamSkupina)
            Dim ParamNazov As String = MyBase.GetCellValue(sheet, i, colParamNazov)
            Dim ParamTyp As String = MyBase.GetCellValue(sheet, i, colParamTyp)
            Dim ParamZoznam As String = MyBase.GetCellValue(sheet, i, colParamZoznam)

            ' naimportuju sa iba tie parmetre ktore maju definovanu aspon skupinu
            If String.IsNullOrEmpty(SkupinaNazov) Then
                ' Rows without a group name are counted in countErr but not logged.
                countErr += 1
                Continue For
            End If

            ' The NameOf-built criterion reads "Nazov = ?". A group is found by name or created,
            ' so all rows naming the same group share one object.
            Dim Skupina As tParameterSkupina = uow.FindObject(Of tParameterSkupina)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tParameterSkupina.Nazov)), SkupinaNazov))
            If Skupina Is Nothing Then
                Skupina = New tParameterSkupina(uow)
            End If
            Skupina.Nazov = SkupinaNazov

            ' A parameter is identified by its name within its group, so the same name under
            ' another group yields a separate parameter.
            Dim Parameter As tParameterPolozka = uow.FindObject(Of tParameterPolozka)(CriteriaOperator.Parse(
                                                                                      String.Format("{0} = ? and {1} = ?", NameOf(tParameterPolozka.Parameter), NameOf(tParameterPolozka.Skupina)) _
                                                                                      , ParamNazov, Skupina))
            ' The group and parameter objects are created before the type check. On an invalid
            ' type they stay in the unit of work and are saved by the next row's CommitChanges.
            If Parameter Is Nothing Then
                Parameter = New tParameterPolozka(uow)
            End If

            Dim TypParametra As eParameterTyp
            ' The type letter is compared after ToUpperInvariant: T text, C number, L logical, Z
            ' one value from a list, V several values from a list.
            Select Case ParamTyp.ToUpperInvariant
                Case "T"
                    TypParametra = eParameterTyp.Text
                Case "C"
                    TypParametra = eParameterTyp.Cislo
                Case "L"
                    TypParametra = eParameterTyp.Logicky
                Case "Z"
                    TypParametra = eParameterTyp.HodnotaZoZoznamu
                Case "V"
                    TypParametra = eParameterTyp.ViacHodnotZoZoznamu
                Case Else
                    ' An invalid type is logged with its row and value, counted, and the row skips
                    ' its commit.
                    MyBase.zapisLogovyRiadok(String.Format("&CNa riadku {0} je neplatný typ parametra: {1}", i, ParamTyp))
                    countErr += 1
                    Continue For
            End Select

            Parameter.Parameter = ParamNazov
            Parameter.Skupina = Skupina
            Parameter.Typ = TypParametra
            ' The list text is stored as read, whatever the parameter's type.
            Parameter.Zoznam = ParamZoznam
            ' Committing per row keeps earlier rows saved if a later row throws.
            uow.CommitChanges()
            countOK += 1
        Next

        MyBase.KoniecLogSubor(countOK, False)
        MyBase.ukazLogovySubor()
        Info.Cakaj(False, "Pracujem")
        ' Only this import calls CleanUp after showing the log.
        MyBase.CleanUp()
    End Sub


End Class

End Namespace

' Imports baptism records from an Excel sheet into the register after the user confirms the chosen
' file. The sheet's column letters and row range come from XML settings under ImportXLS/Krst/.
' Each data row yields a new tMelvavelKrst linked to the baptised person, both parents, two
' godparents, the officiating priest, the congregation and the place of baptism. Each related
' object is first looked up in the unit of work by identifying fields and is created only when no
' match is found. SetSheet must succeed before the inherited xDoc and sheet are read, and CleanUp
' runs once all rows are done. Each row's changes are committed before the next row starts, so
' objects created for one row can be found by later rows.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Melvavel
Partial Class ImportEcmzXls
    Inherits ImportXlsDX

#Region "Import XLS"

    ''' <summary>
    ''' Drives the whole baptism import on the caller's thread, showing progress in the application
    ''' splash. Nothing happens unless the user answers yes to the confirmation that names the
    ''' selected file.
    ''' </summary>
    Private Sub ImportXlsMelvavelKrst(ByVal openFileDialog As OpenFileDialog)
        If ObneDor.Fw.Win.Info.Yn("Importovať Krsty zo súboru:", openFileDialog.FileName) Then
            ' XML settings path for this import; the column settings sit under the Stlpce child
            ' node.
            Dim RootPath = "ImportXLS/Krst/"
            Dim RootStlpce = String.Format("{0}Stlpce/", RootPath)

            ' GetNodeValue and GetCellValue below read xDoc and sheet, so the import stops here
            ' when SetSheet reports failure.
            If Not SetSheet(openFileDialog, RootPath) Then
                Return
            End If

            'Pocet zaznamov
            Dim pocetZaznamov As Integer = GetNodeValue(xDoc, RootPath, "MaxPocetZaznamov")
            ' Row of the first data record. MaxPocetZaznamov from the line above caps how many
            ' rows are read counting from this row, and it is also the splash maximum.
            Dim prvyRiadkoDat As Integer = GetNodeValue(xDoc, RootPath, "PrvyRiadokDat")

            'Nacitanie hodnôt

            Dim stlpec_zbor As String = GetNodeValue(xDoc, RootStlpce, "Zbor")
            Dim stlpec_pc As String = GetNodeValue(xDoc, RootStlpce, "PC")
            Dim stlpec_rok As String = GetNodeValue(xDoc, RootStlpce, "Rok")
            Dim stlpec_datnar As String = GetNodeValue(xDoc, RootStlpce, "DatNar")
            Dim stlpec_datkrst As String = GetNodeValue(xDoc, RootStlpce, "DatKrstu")
            Dim stlpec_priezpokrsteneho As String = GetNodeValue(xDoc, RootStlpce, "PriezPokrsteneho")
            Dim stlpec_menopokrsteneho As String = GetNodeValue(xDoc, RootStlpce, "MenoPokrsteneho")

            Dim stlpec_pohlavie As String = GetNodeValue(xDoc, RootStlpce, "Pohlavie")
            Dim stlpec_zvazok As String = GetNodeValue(xDoc, RootStlpce, "Zvazok")
            Dim stlpec_dvp As String = GetNodeValue(xDoc, RootStlpce, "DvP")
            Dim stlpec_mestonar As String = GetNodeValue(xDoc, RootStlpce, "MiestoNar")
            Dim stlpec_tbulica As String = GetNodeValue(xDoc, RootStlpce, "TBulica")
            Dim stlpec_tbpsc As String = GetNodeValue(xDoc, RootStlpce, "TBpsc")
            Dim stlpec_tbmesto As String = GetNodeValue(xDoc, RootStlpce, "TBmesto")

            Dim stlpec_rodic1meno As String = GetNodeValue(xDoc, RootStlpce, "Rodic1meno")
            Dim stlpec_rodic1priezvisko As String = GetNodeValue(xDoc, RootStlpce, "Rodic1priezvisko")
            Dim stlpec_rodic1vierovyznanie As String = GetNodeValue(xDoc, RootStlpce, "Rodic1vierovyznanie")
            Dim stlpec_rodic1miestoTB As String = GetNodeValue(xDoc, RootStlpce, "Rodic1miestoTB")

            Dim stlpec_rodic2meno As String = GetNodeValue(xDoc, RootStlpce, "Rodic2meno")
            Dim stlpec_rodic2priezvisko As String = GetNodeValue(xDoc, RootStlpce, "Rodic2priezvisko")
            Dim stlpec_rodic2vierovyznanie As String = GetNodeValue(xDoc, RootStlpce, "Rodic2vierovyznanie")
            Dim stlpec_rodic2miestoTB As String = GetNodeValue(xDoc, RootStlpce, "Rodic2miestoTB")

            Dim stlpec_krrodic1meno As String = GetNodeValue(xDoc, RootStlpce, "KrRodic1meno")
            Dim stlpec_krrodic1priezvisko As String = GetNodeValue(xDoc, RootStlpce, "KrRodic1priezvisko")
            Dim stlpec_krrodic1vierovyznanie As String = GetNodeValue(xDoc, RootStlpce, "KrRodic1vierovyznanie")
            Dim stlpec_krrodic1miestoTB As String = GetNodeValue(xDoc, RootStlpce, "KrRodic1miestoTB")

            Dim stlpec_krrodic2meno As String = GetNodeValue(xDoc, RootStlpce, "KrRodic2meno")
            Dim stlpec_krrodic2priezvisko As String = GetNodeValue(xDoc, RootStlpce, "KrRodic2priezvisko")
            Dim stlpec_krrodic2vierovyznanie As String = GetNodeValue(xDoc, RootStlpce, "KrRodic2vierovyznanie")
            Dim stlpec_krrodic2miestoTB As String = GetNodeValue(xDoc, RootStlpce, "KrRodic2miestoTB")
            Dim stlpec_krknaz As String = GetNodeValue(xDoc, RootStlpce, "KrKnaz")

            Dim stlpec_poznamky As String = GetNodeValue(xDoc, RootStlpce, "Poznamky")

            ' Cell buffers are declared outside the loop and overwritten on every row. Every field
            ' of a row is read before any lookup is done.
            Dim cell_zbor, cell_rok, cell_pc As String
            Dim cell_datNar, cell_datKrstu As DateTime
            Dim cell_str, cell_priezpokrsteneho, cell_menopokrsteneho, cell_pohlavie, cell_zvazok As String

            Dim cell_dvp, cell_mestonar, cell_tbulica, cell_tbpsc, cell_tbmesto As String

            Dim cell_rodic1meno, cell_rodic1priezvisko, cell_rodic1vierovyznanie, cell_rodic1miestoTB As String
            Dim cell_rodic2meno, cell_rodic2priezvisko, cell_rodic2vierovyznanie, cell_rodic2miestoTB As String

            Dim cell_krrodic1meno, cell_krrodic1priezvisko, cell_krrodic1vierovyznanie, cell_krrodic1miestoTB As String
            Dim cell_krrodic2meno, cell_krrodic2priezvisko, cell_krrodic2vierovyznanie, cell_krrodic2miestoTB As String
            Dim cell_krknaz As String
            Dim cell_poznamky As String

            ' Hidden RichTextBox used only to turn the plain-text note into RTF: its Text is set
            ' and its Rtf is read back for each row.
            Dim rtf As New System.Windows.Forms.RichTextBox

            ' One unit of work serves the whole import, and it is committed after each row rather
            ' than once at the end.
            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = False

            ' Its contents are written to LogXlsNeimportovaneKrsty.txt once the loop ends.
            Dim retazec As New Text.StringBuilder

            AplikaciaWin.SplashInit(pocetZaznamov, "Import dát z Excelu", "Krst", "", True, False)
            ' Scans a fixed window of rows. For example, PrvyRiadokDat 2 and MaxPocetZaznamov 100
            ' give rows 2 through 101.
            For row = prvyRiadkoDat To pocetZaznamov + (prvyRiadkoDat - 1)
                cell_zbor = GetCellValue(sheet, row, stlpec_zbor)
                cell_rok = GetCellValue(sheet, row, stlpec_rok)
                cell_pc = GetCellValue(sheet, row, stlpec_pc)
                cell_str = GetCellValue(sheet, row, stlpec_datnar)
                ' An empty birth-date cell marks the end of the data and ends the loop, so later
                ' rows in the window are never read.
                If String.IsNullOrEmpty(cell_str) Then
                    Exit For
                End If

                ' Both dates are parsed with Slovak culture rules. A cell that cannot be parsed
                ' throws and stops the rest of the import.
                cell_datNar = Date.Parse(cell_str, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                cell_str = GetCellValue(sheet, row, stlpec_datkrst)
                cell_datKrstu = Date.Parse(cell_str, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                cell_priezpokrsteneho = GetCellValue(sheet, row, stlpec_priezpokrsteneho)
                cell_menopokrsteneho = GetCellValue(sheet, row, stlpec_menopokrsteneho)
                cell_pohlavie = GetCellValue(sheet, row, stlpec_pohlavie)
                cell_zvazok = GetCellValue(sheet, row, stlpec_zvazok)
                cell_dvp = GetCellValue(sheet, row, stlpec_dvp)
                cell_mestonar = GetCellValue(sheet, row, stlpec_mestonar)
                cell_tbulica = GetCellValue(sheet, row, stlpec_tbulica)
                cell_tbpsc = GetCellValue(sheet, row, stlpec_tbpsc)
                cell_tbmesto = GetCellValue(sheet, row, stlpec_tbmesto)

                cell_rodic1meno = GetCellValue(sheet, row, stlpec_rodic1meno)
                cell_rodic1priezvisko = GetCellValue(sheet, row, stlpec_rodic1priezvisko)
                cell_rodic1vierovyznanie = GetCellValue(sheet, row, stlpec_rodic1vierovyznanie)
                cell_rodic1miestoTB = GetCellValue(sheet, row, stlpec_rodic1miestoTB)

                cell_rodic2meno = GetCellValue(sheet, row, stlpec_rodic2meno)
                cell_rodic2priezvisko = GetCellValue(sheet, row, stlpec_rodic2priezvisko)
                cell_rodic2vierovyznanie = GetCellValue(sheet, row, stlpec_rodic2vierovyznanie)
                cell_rodic2miestoTB = GetCellValue(sheet, row, stlpec_rodic2miestoTB)

                cell_krrodic1meno = GetCellValue(sheet, row, stlpec_krrodic1meno)
                cell_krrodic1priezvisko = GetCellValue(sheet, row, stlpec_krrodic1priezvisko)
                cell_krrodic1vierovyznanie = GetCellValue(sheet, row, stlpec_krrodic1vierovyznanie)
                cell_krrodic1miestoTB = GetCellValue(sheet, row, stlpec_krrodic1miestoTB)

                cell_krrodic2meno = GetCellValue(sheet, row, stlpec_krrodic2meno)
                cell_krrodic2priezvisko = GetCellValue(sheet, row, stlpec_krrodic2priezvisko)
                cell_krrodic2vierovyznanie = GetCellValue(sheet, row, stlpec_krrodic2vierovyznanie)
                cell_krrodic2miestoTB = GetCellValue(sheet, row, stlpec_krrodic2miestoTB)
                cell_krknaz = GetCellValue(sheet, row, stlpec_krknaz)

                cell_poznamky = GetCellValue(sheet, row, stlpec_poznamky)

                Dim meno As String = cell_menopokrsteneho
                Dim priezvisko As String = cell_priezpokrsteneho
                Dim datnar As Date = cell_datNar
                Dim miestonar As String = cell_tbmesto
                Dim datkrst As Date = cell_datKrstu
                ' Splits the given names on single spaces: the first token becomes meno1 and the
                ' rest are joined back into meno2. For example, "A B C" gives meno1 "A" and meno2
                ' "B C", while "A" gives meno2 "".
                Dim meno1Array() As String = cell_menopokrsteneho.Split(New Char() {" "c})
                Dim meno1 As String = meno1Array(0)
                Dim meno2 As String = ""
                If meno1Array.Length > 1 Then
                    meno2 = meno1Array(1)
                    For I = 2 To meno1Array.Length - 1
                        meno2 = meno2 & " " & meno1Array(I)
                    Next
                End If
                'CHECK IMPORT
                meno = meno1
                ' Duplicate check that makes re-running the same file harmless. A baptism matching
                ' the baptism date, surname, first given name and birth date is skipped before
                ' anything is created for the row.
                Dim melvavelKrst1 = uow.FindObject(Of tMelvavelKrst)(CriteriaOperator.Parse("DatumKrstu=? AND Osoba.Priezvisko=? AND Osoba.Meno=? AND Osoba.DatumNarodenia=?",
                                                                                  datkrst, priezvisko, meno, datnar))
                If melvavelKrst1 IsNot Nothing Then
                    Continue For
                End If
                ' Progress is reported only for rows that are actually imported. The row number,
                ' not a count of imported rows, is passed as the position.
                AplikaciaWin.SplashUpdate(String.Format("Meno: {0} Priezvisko: {1}", cell_menopokrsteneho, cell_priezpokrsteneho), "", row, False)
                Dim melvavelKrst As New tMelvavelKrst(uow)
                melvavelKrst.EvidencneCislo = cell_pc
                melvavelKrst.DatumKrstu = cell_datKrstu
                melvavelKrst.Rok = cell_rok
                ' Only the exact text "manželský" gives Manželský. Any other value, including an
                ' empty cell, gives Nemanželský, and this choice later decides the parents'
                ' marital status.
                If cell_zvazok = "manželský" Then
                    melvavelKrst.NarodenyAko = EnumNarodeny.Manželský
                Else
                    melvavelKrst.NarodenyAko = EnumNarodeny.Nemanželský
                End If
                ' Poznamka keeps the RTF form of the note, and Poznamka2 keeps the same note as
                ' plain text.
                rtf.Text = cell_poznamky
                melvavelKrst.Poznamka = rtf.Rtf
                melvavelKrst.Poznamka2 = cell_poznamky
                Dim obec As tObce
                ' The congregation cell also serves as the place of baptism. A municipality with
                ' that exact name is reused, or one is created for it.
                If cell_zbor Is Nothing Then
                    obec = Nothing
                Else
                    obec = uow.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", cell_zbor))
                    If obec Is Nothing Then
                        obec = New tObce(uow)
                        obec.NazovObce = cell_zbor
                    End If
                End If
                melvavelKrst.MiestoKrstu = obec
                Dim zbor As tCirkevnyZbor
                If cell_zbor Is Nothing Then
                    zbor = Nothing
                Else
                    ' The congregation is matched by the same text. When it has to be created, it
                    ' is linked to the municipality found or created just above.
                    zbor = uow.FindObject(Of tCirkevnyZbor)(CriteriaOperator.Parse("Nazov=?", cell_zbor))
                    If zbor Is Nothing Then
                        zbor = New tCirkevnyZbor(uow)
                        zbor.Nazov = cell_zbor
                        zbor.MestoCirkZborbu = obec
                    End If
                End If
                Dim krstnyOtec As tMelvavelOsoba
                ' The priest's cell is split on spaces, and the last token is always taken as the
                ' surname. An existing person with only that surname is reused as is, with no
                ' check on given name or title.
                If cell_krknaz Is Nothing Then
                    krstnyOtec = Nothing
                Else
                    Dim knazArray() As String = cell_krknaz.Split(New Char() {" "c})
                    krstnyOtec = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Priezvisko=?", knazArray(knazArray.Length - 1)))
                    If krstnyOtec Is Nothing Then
                        krstnyOtec = New tMelvavelOsoba(uow)
                        ' Token count decides how the priest's name is built. For example, "X Y"
                        ' gives Meno X; "T X Y" gives title T and Meno X; "T X Y Z" gives title T
                        ' and Meno XY, with the two middle tokens joined without a space.
                        If knazArray.Length = 2 Then
                            krstnyOtec.Meno = knazArray(0)
                        Else
                            ' Titles are shared records keyed by their text, so the same title on
                            ' many rows maps to one tTitul.
                            Dim titul = uow.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", knazArray(0)))
                            If titul Is Nothing Then
                                titul = New tTitul(uow)
                                titul.Titul = knazArray(0)
                                titul.TitulPopis = knazArray(0)
                            End If
                            krstnyOtec.Titul = titul
                            If knazArray.Length = 3 Then
                                krstnyOtec.Meno = knazArray(1)
                            Else
                                krstnyOtec.Meno = knazArray(1) & knazArray(2)
                            End If
                        End If
                        krstnyOtec.Priezvisko = knazArray(knazArray.Length - 1)
                        ' Gender is inferred from the ending of the whole cell after upper-casing.
                        ' For example, a value ending in "ová", "ká", "lá", "ná" or "há" gives
                        ' Žena, and anything else gives Muž.
                        If Right(cell_krknaz, 3).Trim.ToUpper.Equals("OVÁ") Or Right(cell_krknaz, 2).Trim.ToUpper.Equals("KÁ") Or Right(cell_krknaz, 2).Trim.ToUpper.Equals("LÁ") Or
                        Right(cell_krknaz, 2).Trim.ToUpper.Equals("NÁ") Or Right(cell_krknaz, 2).Trim.ToUpper.Equals("HÁ") Then
                            krstnyOtec.Pohlavie = enumPohlavie.Žena
                        Else
                            krstnyOtec.Pohlavie = enumPohlavie.Muž
                        End If
                        ' A priest created here is marked as a priest and attached to the row's
                        ' congregation.
                        krstnyOtec.TypOsoby = tMelvavelOsoba.EnumKnaz.Kňaz
                        krstnyOtec.CirkZbor = zbor
                    End If
                End If
                Dim narodeny As tMelvavelOsoba
                Dim adresaNar As tAdresa
                Dim obecBydliska As tObce
                ' No person is created when both the given names and the surname are empty; the
                ' person stays Nothing.
                If String.IsNullOrEmpty(cell_menopokrsteneho) And String.IsNullOrEmpty(cell_priezpokrsteneho) Then
                    narodeny = Nothing
                Else
                    ' The baptised person is matched on first given name, surname, birth date and
                    ' the town of the home address. A person who already exists is reused without
                    ' any of the updates below.
                    narodeny = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia=? AND DomacaAdresa.Mesto=? ", meno1, cell_priezpokrsteneho, cell_datNar, cell_tbmesto))
                    If narodeny Is Nothing Then
                        narodeny = New tMelvavelOsoba(uow)
                        adresaNar = New tAdresa(uow)
                        narodeny.Meno = meno1
                        ' The length check uses the full given-name cell, while the value stored
                        ' is the remainder in meno2, cut to its first 20 characters.
                        If cell_menopokrsteneho.Length > 20 Then
                            narodeny.Meno2 = meno2.Substring(0, 20)
                        Else
                            narodeny.Meno2 = meno2
                        End If
                        ' Surnames longer than 30 characters are cut to their first 30 characters,
                        ' as are parents' and godparents' surnames below.
                        If cell_priezpokrsteneho.Length > 30 Then
                            narodeny.Priezvisko = cell_priezpokrsteneho.Substring(0, 30)
                        Else
                            narodeny.Priezvisko = cell_priezpokrsteneho
                        End If
                        narodeny.DatumNarodenia = cell_datNar
                        narodeny.CirkZbor = zbor
                        narodeny.KnazKrstu = krstnyOtec
                        narodeny.StavOsoby = EnumStavOsoby.Slobodný_á
                        ' A missing record number marks the person as not a church member.
                        ' Otherwise ClenCirkvi keeps whatever value the new object starts with.
                        If String.IsNullOrEmpty(cell_pc) Then
                            narodeny.ClenCirkvi = False
                        End If
                        ' Birthplace uses the MiestoNar column, while the home address and the
                        ' duplicate checks use the TBmesto column.
                        If cell_mestonar Is Nothing Then
                            obecBydliska = Nothing
                        Else
                            obecBydliska = uow.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", cell_mestonar))
                            If obecBydliska Is Nothing Then
                                obecBydliska = New tObce(uow)
                                obecBydliska.NazovObce = cell_mestonar
                            End If
                        End If
                        narodeny.MiestoNarodenia = obecBydliska
                        ' Only the exact text "muž" gives Muž; any other value, including an empty
                        ' cell, gives Žena.
                        If cell_pohlavie = "muž" Then
                            narodeny.Pohlavie = enumPohlavie.Muž
                        Else
                            narodeny.Pohlavie = enumPohlavie.Žena
                        End If
                        ' One new address object serves as the only entry in Adresy and as both
                        ' the home and the postal address.
                        adresaNar.Mesto = cell_tbmesto
                        adresaNar.PSC = cell_tbpsc
                        adresaNar.Ulica = cell_tbulica
                        narodeny.Adresy.Add(adresaNar)
                        narodeny.DomacaAdresa = adresaNar
                        narodeny.PostovaAdresa = adresaNar
                    End If
                End If
                'Otec
                Dim otec As tMelvavelOsoba
                Dim adresaOtec As tAdresa
                Dim vierovyznanieOtca As tVierovyznanie
                ' First parent. Nothing is looked up or created when both the name and the surname
                ' are empty, and the baptism then has no father.
                If String.IsNullOrEmpty(cell_rodic1meno) And String.IsNullOrEmpty(cell_rodic1priezvisko) Then
                    otec = Nothing
                Else
                    ' When no residence is given, only a person with no birth date can match. This
                    ' keeps the lookup away from the baptised people, who always get a birth date.
                    If String.IsNullOrEmpty(cell_rodic1miestoTB) Then
                        otec = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia is null", cell_rodic1meno, cell_rodic1priezvisko))
                    Else
                        ' Compares the parent's name, surname and residence with the child's after
                        ' removing spaces. When all three match, the lookup below also requires a
                        ' null birth date, so the child created above is not chosen as its own
                        ' parent.
                        If (System.Text.RegularExpressions.Regex.Replace(cell_menopokrsteneho, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_rodic1meno, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) And
                            System.Text.RegularExpressions.Regex.Replace(cell_priezpokrsteneho, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_rodic1priezvisko, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) And
                            System.Text.RegularExpressions.Regex.Replace(cell_tbmesto, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_rodic1miestoTB, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)) Then
                            otec = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? AND DatumNarodenia is null", cell_rodic1meno, cell_rodic1priezvisko, cell_rodic1miestoTB))
                        Else
                            ' Usual case: the parent is matched on name, surname and home-address
                            ' town, whatever the birth date.
                            otec = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", cell_rodic1meno, cell_rodic1priezvisko, cell_rodic1miestoTB))
                        End If
                    End If
                    ' The fields below are filled only for a newly created father. A father who is
                    ' already recorded is linked to the baptism unchanged.
                    If otec Is Nothing Then
                        otec = New tMelvavelOsoba(uow)
                        adresaOtec = New tAdresa(uow)
                        ' Given names longer than 20 characters are cut to their first 20
                        ' characters.
                        If cell_rodic1meno.Length > 20 Then
                            otec.Meno = cell_rodic1meno.Substring(0, 20)
                        Else
                            otec.Meno = cell_rodic1meno
                        End If

                        If cell_rodic1priezvisko.Length > 30 Then
                            otec.Priezvisko = cell_rodic1priezvisko.Substring(0, 30)
                        Else
                            otec.Priezvisko = cell_rodic1priezvisko
                        End If

                        otec.Pohlavie = enumPohlavie.Muž

                        'ak je narodenie manzelske skontroluj ci bydlisko je rovnake
                        If melvavelKrst.NarodenyAko = EnumNarodeny.Manželský Then
                            ' The street and postcode are copied only when the father's residence
                            ' equals the child's town after removing spaces; otherwise the
                            ' father's address holds just the town.
                            If System.Text.RegularExpressions.Regex.Replace(cell_tbmesto, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_rodic1miestoTB, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
                                adresaOtec.Ulica = cell_tbulica
                                adresaOtec.PSC = cell_tbpsc
                            End If
                            ' A legitimate birth makes the new father married, and any other birth
                            ' leaves him without a marital status.
                            otec.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                        Else
                            otec.StavOsoby = EnumStavOsoby.Bez_stavu
                        End If
                        adresaOtec.Mesto = cell_rodic1miestoTB
                        otec.Adresy.Add(adresaOtec)
                        otec.DomacaAdresa = adresaOtec
                        otec.PostovaAdresa = adresaOtec
                        ' A residence cell of exactly "+" marks the parent as deceased. The "+" is
                        ' still stored as the address town on the line above.
                        If (cell_rodic1miestoTB = "+") Then
                            otec.Zosnuly = True
                        End If

                        ' Membership starts as false and is switched on only by the checks below.
                        otec.ClenCirkvi = False
                        'Vierovyznanie otca
                        If cell_rodic1vierovyznanie Is Nothing Then
                            vierovyznanieOtca = Nothing
                        Else
                            ' Confessions are shared records keyed by their exact text, and a new
                            ' one uses that text for both Nazov and Popis.
                            vierovyznanieOtca = uow.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", cell_rodic1vierovyznanie))
                            If vierovyznanieOtca Is Nothing Then
                                vierovyznanieOtca = New tVierovyznanie(uow)
                                vierovyznanieOtca.Nazov = cell_rodic1vierovyznanie
                                vierovyznanieOtca.Popis = cell_rodic1vierovyznanie
                            End If
                        End If

                        otec.Vierovyznanie = vierovyznanieOtca
                        ' Membership is decided only when both residence and confession are filled
                        ' in. Otherwise the father stays a non-member with no congregation.
                        If cell_rodic1miestoTB IsNot Nothing And cell_rodic1vierovyznanie IsNot Nothing Then
                            ' First rule: residence equal to the congregation name (spaces
                            ' removed), and a confession that matches the fixed code once dots and
                            ' spaces are removed. A father who meets it becomes a member of the
                            ' row's congregation.
                            If System.Text.RegularExpressions.Regex.Replace(cell_zbor, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_rodic1miestoTB, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) And
                              System.Text.RegularExpressions.Regex.Replace(cell_rodic1vierovyznanie.Replace(".", ""), " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = "evav" Then
                                otec.ClenCirkvi = True
                                otec.CirkZbor = zbor
                            Else
                                ' Second rule, used only for one named congregation: with a
                                ' matching confession, a residence in the fixed list of villages
                                ' below also gives membership in the row's congregation.
                                If cell_zbor = "Dolný Kubín" And System.Text.RegularExpressions.Regex.Replace(cell_rodic1vierovyznanie.Replace(".", ""), " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = "evav" Then
                                    ' Matched by exact text, so a village spelled differently or
                                    ' with extra spaces does not qualify.
                                    If cell_rodic1miestoTB = "Bziny" Or cell_rodic1miestoTB = "Oravský Podzámok" Or cell_rodic1miestoTB = "Dolná Lehota" Or cell_rodic1miestoTB = "Horná Lehota" Or cell_rodic1miestoTB = "Sedliacka Dubová" _
                                   Or cell_rodic1miestoTB = "Chlebnice" Or cell_rodic1miestoTB = "Dlhá" Or cell_rodic1miestoTB = "Krivá" Or cell_rodic1miestoTB = "Dlhá nad Oravou" Then
                                        otec.ClenCirkvi = True
                                        otec.CirkZbor = zbor
                                    Else
                                        otec.ClenCirkvi = False
                                    End If
                                Else
                                    otec.ClenCirkvi = False
                                End If

                            End If

                        End If
                    End If
                End If

                'MATKA
                Dim matka As tMelvavelOsoba
                Dim adresaMatka As tAdresa
                Dim vierovyznanieMatky As tVierovyznanie
                ' Second parent. The lookup, the guard against matching the child, the address
                ' handling and the membership rules are the same as for the first parent.
                If String.IsNullOrEmpty(cell_rodic2meno) And String.IsNullOrEmpty(cell_rodic2priezvisko) Then
                    matka = Nothing
                Else
                    If String.IsNullOrEmpty(cell_rodic2miestoTB) Then
                        matka = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia is null", cell_rodic2meno, cell_rodic2priezvisko))
                    Else
                        If (System.Text.RegularExpressions.Regex.Replace(cell_menopokrsteneho, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_rodic2meno, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) And
                            System.Text.RegularExpressions.Regex.Replace(cell_priezpokrsteneho, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_rodic2priezvisko, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) And
                            System.Text.RegularExpressions.Regex.Replace(cell_tbmesto, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_rodic2miestoTB, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)) Then
                            matka = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? AND DatumNarodenia is null", cell_rodic2meno, cell_rodic2priezvisko, cell_rodic2miestoTB))
                        Else
                            matka = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", cell_rodic2meno, cell_rodic2priezvisko, cell_rodic2miestoTB))
                        End If
                    End If
                    If matka Is Nothing Then
                        matka = New tMelvavelOsoba(uow)
                        adresaMatka = New tAdresa(uow)
                        If cell_rodic2meno.Length > 20 Then
                            matka.Meno = cell_rodic2meno.Substring(0, 20)
                        Else
                            matka.Meno = cell_rodic2meno
                        End If

                        If cell_rodic2priezvisko.Length > 30 Then
                            matka.Priezvisko = cell_rodic2priezvisko.Substring(0, 30)
                        Else
                            matka.Priezvisko = cell_rodic2priezvisko
                        End If

                        ' The second parent created here is always Žena, with no inference from
                        ' the surname.
                        matka.Pohlavie = enumPohlavie.Žena

                        'ak je narodenie manzelske skontroluj ci bydlisko je rovnake
                        If melvavelKrst.NarodenyAko = EnumNarodeny.Manželský Then
                            If System.Text.RegularExpressions.Regex.Replace(cell_tbmesto, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_rodic2miestoTB, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
                                adresaMatka.Ulica = cell_tbulica
                                adresaMatka.PSC = cell_tbpsc
                            End If
                            ' A legitimate birth makes the new mother married, and any other birth
                            ' leaves her without a marital status.
                            matka.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                        Else
                            matka.StavOsoby = EnumStavOsoby.Bez_stavu
                        End If
                        adresaMatka.Mesto = cell_rodic2miestoTB
                        matka.Adresy.Add(adresaMatka)
                        matka.DomacaAdresa = adresaMatka
                        matka.PostovaAdresa = adresaMatka
                        ' A "+" in the residence cell marks the mother as deceased, exactly as for
                        ' the father.
                        If cell_rodic2miestoTB = "+" Then
                            matka.Zosnuly = True
                        End If


                        matka.ClenCirkvi = False
                        'Vierovyznanie matky
                        If cell_rodic2vierovyznanie Is Nothing Then
                            vierovyznanieMatky = Nothing
                        Else
                            vierovyznanieMatky = uow.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", cell_rodic2vierovyznanie))
                            If vierovyznanieMatky Is Nothing Then
                                vierovyznanieMatky = New tVierovyznanie(uow)
                                vierovyznanieMatky.Nazov = cell_rodic2vierovyznanie
                                vierovyznanieMatky.Popis = cell_rodic2vierovyznanie
                            End If
                        End If

                        matka.Vierovyznanie = vierovyznanieMatky
                        ' Membership for the mother is decided only when both residence and
                        ' confession are present.
                        If cell_rodic2miestoTB IsNot Nothing And cell_rodic2vierovyznanie IsNot Nothing Then
                            If System.Text.RegularExpressions.Regex.Replace(cell_zbor, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_rodic2miestoTB, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) And
                              System.Text.RegularExpressions.Regex.Replace(cell_rodic2vierovyznanie.Replace(".", ""), " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = "evav" Then
                                matka.ClenCirkvi = True
                                matka.CirkZbor = zbor
                            Else
                                If cell_zbor = "Dolný Kubín" And System.Text.RegularExpressions.Regex.Replace(cell_rodic2vierovyznanie.Replace(".", ""), " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = "evav" Then
                                    If cell_rodic2miestoTB = "Bziny" Or cell_rodic2miestoTB = "Oravský Podzámok" Or cell_rodic2miestoTB = "Dolná Lehota" Or cell_rodic2miestoTB = "Horná Lehota" Or cell_rodic2miestoTB = "Sedliacka Dubová" _
                                        Or cell_rodic2miestoTB = "Chlebnice" Or cell_rodic2miestoTB = "Dlhá" Or cell_rodic2miestoTB = "Krivá" Or cell_rodic2miestoTB = "Dlhá nad Oravou" Then
                                        matka.ClenCirkvi = True
                                        matka.CirkZbor = zbor
                                    Else
                                        matka.ClenCirkvi = False
                                    End If
                                Else
                                    matka.ClenCirkvi = False
                                End If

                            End If

                        End If
                    End If
                End If

                'KR.RODIC1
                Dim krrodic1 As tMelvavelOsoba
                ' First godparent. As with the parents, nothing is created when both the name and
                ' the surname are empty.
                If String.IsNullOrEmpty(cell_krrodic1meno) And String.IsNullOrEmpty(cell_krrodic1priezvisko) Then
                    krrodic1 = Nothing
                Else
                    If String.IsNullOrEmpty(cell_krrodic1miestoTB) Then
                        ' Godparents have no birth-date condition in the lookup, and without a
                        ' residence any person with the same name and surname may be reused.
                        krrodic1 = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=?", cell_krrodic1meno, cell_krrodic1priezvisko))
                    Else
                        krrodic1 = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", cell_krrodic1meno, cell_krrodic1priezvisko, cell_krrodic1miestoTB))
                    End If
                    ' Only a newly created godparent gets the name, gender, address, confession
                    ' and membership set below.
                    If krrodic1 Is Nothing Then
                        krrodic1 = New tMelvavelOsoba(uow)
                        Dim adresa As New tAdresa(uow)
                        If cell_krrodic1meno.Length > 20 Then
                            krrodic1.Meno = cell_krrodic1meno.Substring(0, 20)
                        Else
                            krrodic1.Meno = cell_krrodic1meno
                        End If

                        If cell_krrodic1priezvisko.Length > 30 Then
                            krrodic1.Priezvisko = cell_krrodic1priezvisko.Substring(0, 30)
                        Else
                            krrodic1.Priezvisko = cell_krrodic1priezvisko
                        End If

                        ' Starts as Muž, but the surname-ending rule below replaces this whenever
                        ' a surname is present.
                        krrodic1.Pohlavie = enumPohlavie.Muž
                        krrodic1.StavOsoby = EnumStavOsoby.Bez_stavu
                        ' The same ending rule as for the priest, applied to the surname cell
                        ' only. For example, a surname ending in "ová" gives Žena.
                        If Not String.IsNullOrEmpty(cell_krrodic1priezvisko) Then
                            If Right(cell_krrodic1priezvisko, 3).Trim.ToUpper.Equals("OVÁ") Or Right(cell_krrodic1priezvisko, 2).Trim.ToUpper.Equals("KÁ") Or Right(cell_krrodic1priezvisko, 2).Trim.ToUpper.Equals("LÁ") Or
                        Right(cell_krrodic1priezvisko, 2).Trim.ToUpper.Equals("NÁ") Or Right(cell_krrodic1priezvisko, 2).Trim.ToUpper.Equals("HÁ") Then
                                krrodic1.Pohlavie = enumPohlavie.Žena
                            Else
                                krrodic1.Pohlavie = enumPohlavie.Muž
                            End If
                        End If

                        ' The address holds only the town from the residence cell, and it may be
                        ' empty or "+".
                        adresa.Mesto = cell_krrodic1miestoTB
                        krrodic1.Adresy.Add(adresa)
                        krrodic1.DomacaAdresa = adresa
                        krrodic1.PostovaAdresa = adresa
                        ' Same confession lookup and same two membership rules as for the parents.
                        krrodic1.ClenCirkvi = False
                        'Vierovyznanie otca
                        Dim vierovyznanieKrOtca As tVierovyznanie
                        If cell_krrodic1vierovyznanie Is Nothing Then
                            vierovyznanieKrOtca = Nothing
                        Else
                            vierovyznanieKrOtca = uow.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", cell_krrodic1vierovyznanie))
                            If vierovyznanieKrOtca Is Nothing Then
                                vierovyznanieKrOtca = New tVierovyznanie(uow)
                                vierovyznanieKrOtca.Nazov = cell_krrodic1vierovyznanie
                                vierovyznanieKrOtca.Popis = cell_krrodic1vierovyznanie
                            End If
                        End If

                        krrodic1.Vierovyznanie = vierovyznanieKrOtca
                        ' With either residence or confession missing, the first godparent stays a
                        ' non-member.
                        If cell_krrodic1miestoTB IsNot Nothing And cell_krrodic1vierovyznanie IsNot Nothing Then
                            If System.Text.RegularExpressions.Regex.Replace(cell_zbor, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_krrodic1miestoTB, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) And
                             System.Text.RegularExpressions.Regex.Replace(cell_krrodic1vierovyznanie.Replace(".", ""), " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = "evav" Then
                                krrodic1.ClenCirkvi = True
                                krrodic1.CirkZbor = zbor
                            Else
                                If cell_zbor = "Dolný Kubín" And System.Text.RegularExpressions.Regex.Replace(cell_krrodic1vierovyznanie.Replace(".", ""), " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = "evav" Then
                                    If cell_krrodic1miestoTB = "Bziny" Or cell_krrodic1miestoTB = "Oravský Podzámok" Or cell_krrodic1miestoTB = "Dolná Lehota" Or cell_krrodic1miestoTB = "Horná Lehota" Or cell_krrodic1miestoTB = "Sedliacka Dubová" _
                                   Or cell_krrodic1miestoTB = "Chlebnice" Or cell_krrodic1miestoTB = "Dlhá" Or cell_krrodic1miestoTB = "Krivá" Or cell_krrodic1miestoTB = "Dlhá nad Oravou" Then
                                        krrodic1.ClenCirkvi = True
                                        krrodic1.CirkZbor = zbor
                                    Else
                                        krrodic1.ClenCirkvi = False
                                    End If
                                Else
                                    krrodic1.ClenCirkvi = False
                                End If

                            End If

                        End If
                    End If
                End If

                'KR.RODIC2
                Dim krrodic2 As tMelvavelOsoba
                ' Second godparent. It follows the same rules as the first, except that the
                ' default gender before the surname check is Žena.
                If String.IsNullOrEmpty(cell_krrodic2meno) And String.IsNullOrEmpty(cell_krrodic2priezvisko) Then
                    krrodic2 = Nothing
                Else
                    If String.IsNullOrEmpty(cell_krrodic2miestoTB) Then
                        ' Without a residence, any person with the same name and surname may be
                        ' reused as the second godparent.
                        krrodic2 = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=?", cell_krrodic2meno, cell_krrodic2priezvisko))
                    Else
                        krrodic2 = uow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", cell_krrodic2meno, cell_krrodic2priezvisko, cell_krrodic2miestoTB))
                    End If
                    If krrodic2 Is Nothing Then
                        krrodic2 = New tMelvavelOsoba(uow)
                        Dim adresa As New tAdresa(uow)
                        If cell_krrodic2meno.Length > 20 Then
                            krrodic2.Meno = cell_krrodic2meno.Substring(0, 20)
                        Else
                            krrodic2.Meno = cell_krrodic2meno
                        End If


                        If cell_krrodic2priezvisko.Length > 30 Then
                            krrodic2.Priezvisko = cell_krrodic2priezvisko.Substring(0, 30)
                        Else
                            krrodic2.Priezvisko = cell_krrodic2priezvisko
                        End If

                        ' The surname check below replaces this default whenever a surname is
                        ' present.
                        krrodic2.Pohlavie = enumPohlavie.Žena
                        krrodic2.StavOsoby = EnumStavOsoby.Bez_stavu
                        If Not String.IsNullOrEmpty(cell_krrodic2priezvisko) Then
                            If Right(cell_krrodic2priezvisko, 3).Trim.ToUpper.Equals("OVÁ") Or Right(cell_krrodic2priezvisko, 2).Trim.ToUpper.Equals("KÁ") Or Right(cell_krrodic2priezvisko, 2).Trim.ToUpper.Equals("LÁ") Or
                        Right(cell_krrodic2priezvisko, 2).Trim.ToUpper.Equals("NÁ") Or Right(cell_krrodic2priezvisko, 2).Trim.ToUpper.Equals("HÁ") Then
                                krrodic2.Pohlavie = enumPohlavie.Žena
                            Else
                                krrodic2.Pohlavie = enumPohlavie.Muž
                            End If
                        End If
                        ' A new address holding only the residence town is used as the home and
                        ' postal address.
                        adresa.Mesto = cell_krrodic2miestoTB
                        krrodic2.Adresy.Add(adresa)
                        krrodic2.DomacaAdresa = adresa
                        krrodic2.PostovaAdresa = adresa
                        krrodic2.ClenCirkvi = False
                        'Vierovyznanie matky
                        Dim vierovyznanieKrMatky As tVierovyznanie
                        If cell_krrodic2vierovyznanie Is Nothing Then
                            vierovyznanieKrMatky = Nothing
                        Else
                            vierovyznanieKrMatky = uow.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", cell_krrodic2vierovyznanie))
                            If vierovyznanieKrMatky Is Nothing Then
                                vierovyznanieKrMatky = New tVierovyznanie(uow)
                                vierovyznanieKrMatky.Nazov = cell_krrodic2vierovyznanie
                                vierovyznanieKrMatky.Popis = cell_krrodic2vierovyznanie
                            End If
                        End If

                        krrodic2.Vierovyznanie = vierovyznanieKrMatky
                        ' The same membership rules decide whether the second godparent joins the
                        ' row's congregation.
                        If cell_krrodic2miestoTB IsNot Nothing And cell_krrodic2vierovyznanie IsNot Nothing Then
                            If System.Text.RegularExpressions.Regex.Replace(cell_zbor, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = System.Text.RegularExpressions.Regex.Replace(cell_krrodic2miestoTB, " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) And
                             System.Text.RegularExpressions.Regex.Replace(cell_krrodic2vierovyznanie.Replace(".", ""), " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = "evav" Then
                                krrodic2.ClenCirkvi = True
                                krrodic2.CirkZbor = zbor
                            Else
                                If cell_zbor = "Dolný Kubín" And System.Text.RegularExpressions.Regex.Replace(cell_krrodic2vierovyznanie.Replace(".", ""), " ", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase) = "evav" Then
                                    If cell_krrodic2miestoTB = "Bziny" Or cell_krrodic2miestoTB = "Oravský Podzámok" Or cell_krrodic2miestoTB = "Dolná Lehota" Or cell_krrodic2miestoTB = "Horná Lehota" Or cell_krrodic2miestoTB = "Sedliacka Dubová" _
                                   Or cell_krrodic2miestoTB = "Chlebnice" Or cell_krrodic2miestoTB = "Dlhá" Or cell_krrodic2miestoTB = "Krivá" Or cell_krrodic2miestoTB = "Dlhá nad Oravou" Then
                                        krrodic2.ClenCirkvi = True
                                        krrodic2.CirkZbor = zbor
                                    Else
                                        krrodic2.ClenCirkvi = False
                                    End If
                                Else
                                    krrodic2.ClenCirkvi = False
                                End If

                            End If

                        End If
                    End If
                End If

                ' The parents found or created for this row are also written onto the person
                ' record, replacing any parents a reused person had before.
                narodeny.Otec = otec
                narodeny.Matka = matka

                ' The baptism links to the same person, parent and godparent objects, any of which
                ' can be Nothing when their cells were empty.
                melvavelKrst.Osoba = narodeny
                melvavelKrst.Otec = otec
                melvavelKrst.Matka = matka
                melvavelKrst.KrstnyRodic1 = krrodic1
                melvavelKrst.KrstnyRodic2 = krrodic2

                melvavelKrst.CirkZbor = zbor
                melvavelKrst.Knaz = krstnyOtec
                ' The record is saved and committed first. ZapisPriNovom then runs on the
                ' committed record, and the second commit stores any changes it makes in the unit
                ' of work.
                melvavelKrst.Save()
                uow.CommitChanges()
                melvavelKrst.ZapisPriNovom()
                uow.CommitChanges()
                ' In VB, a variable declared inside the loop body without an initialiser keeps its
                ' value from the previous pass. Resetting these references stops one row's
                ' objects, such as an address, from carrying into the next row.
                krstnyOtec = Nothing
                zbor = Nothing
                narodeny = Nothing
                otec = Nothing
                matka = Nothing
                adresaMatka = Nothing
                adresaOtec = Nothing
                adresaNar = Nothing

                vierovyznanieMatky = Nothing
                vierovyznanieOtca = Nothing

                obec = Nothing
                obecBydliska = Nothing

                melvavelKrst = Nothing
            Next

            ' Writes the log buffer to a fixed file name once all rows are done.
            Subory.StrToFile(Retazce.StringToByteArray(retazec.ToString), "LogXlsNeimportovaneKrsty.txt")
            ' Runs after the loop, also when the loop ended early on an empty birth date. It does
            ' not run when a row throws, because there is no Finally block.
            CleanUp()
        End If
    End Sub

#End Region

End Class
End Namespace

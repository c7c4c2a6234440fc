' Imports burial records from an Excel sheet into the parish register, one spreadsheet row per
' burial. The column layout and row range come from the XML settings in xDoc, and the sheet is
' selected by SetSheet from the base class. For each row the cells are read, the row is skipped if
' a matching burial already exists, and the lookup objects it refers to are found by name or
' created. These are the burial place, church congregation, priest and confessions. Then the
' deceased, father, mother and spouse persons are found or created and linked to a new
' tMelvavelPohreb. All work goes through one UnitOfWorkSelneRix, which is committed after every
' row.
Imports DevExpress.Spreadsheet
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Melvavel
Imports ObneDor.SelneRix.Win
Imports System.Text.RegularExpressions
Imports System.Globalization
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Melvavel
    Partial Class ImportEcmzXls
        Inherits ImportXlsDX

        ''' <summary>
        ''' Runs the whole burial import for the file chosen in the dialog. It returns early without
        ''' touching data if the user declines the confirmation or the sheet cannot be set up. Each
        ''' imported row produces one tMelvavelPohreb plus any missing related objects, committed
        ''' row by row. A failing row therefore leaves earlier rows stored.
        ''' </summary>
        Private Sub ImportXlsMelvavelPohreb(ByVal openFileDialog As System.Windows.Forms.OpenFileDialog)
            ' Asks the user to confirm the import of this file; answering no ends the method
            ' before any settings are read.
            If Fw.Win.Info.Yn("Importovať Pohreby zo súboru:", openFileDialog.FileName) = False Then Return
            Dim nodeName As String = "ImportXLS/Pohreb/"
            Dim nodeNameStlpce As String = String.Format("{0}Stlpce/", nodeName)
            ' SetSheet prepares the sheet for the "ImportXLS/Pohreb/" settings node; on False the
            ' import stops, because the GetCellValue calls below rely on it.
            If SetSheet(openFileDialog, nodeName) = False Then Return
            ' MaxPocetZaznamov caps how many rows are read and is also the splash maximum;
            ' PrvyRiadokDat is the first data row below any header rows. CInt throws if a setting
            ' is not numeric.
            Dim MaxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, nodeName, "MaxPocetZaznamov"))
            Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, nodeName, "PrvyRiadokDat"))

            ' stlpce zboru
            Dim stlpecZbor As String = GetNodeValue(xDoc, nodeNameStlpce, "Zbor")
            Dim stlpecZborRok As String = GetNodeValue(xDoc, nodeNameStlpce, "Rok")
            Dim stlpecZborPoradoveCislo As String = GetNodeValue(xDoc, nodeNameStlpce, "PC")

            '*******************************************************************
            'stlpce Pog
            Dim stlpecPohrebDatumUmrtia As String = GetNodeValue(xDoc, nodeNameStlpce, "DatUmrtia")
            Dim stlpecPohrebPriezvisko As String = GetNodeValue(xDoc, nodeNameStlpce, "PriezZomreteho")
            Dim stlpecPohrebMeno As String = GetNodeValue(xDoc, nodeNameStlpce, "MenoZomreteho")

            Dim stlpecPohrebOtecMeno As String = GetNodeValue(xDoc, nodeNameStlpce, "Rodic1meno")
            Dim stlpecPohrebOtecPriezvisko As String = GetNodeValue(xDoc, nodeNameStlpce, "Rodic1priezvisko")
            Dim stlpecPohrebOtecStav As String = GetNodeValue(xDoc, nodeNameStlpce, "Rodic1stav")
            Dim stlpecPohrebOtecVierovyznanie As String = GetNodeValue(xDoc, nodeNameStlpce, "Rodic1vierovyznanie")
            Dim stlpecPohrebOtecMiestoTB As String = GetNodeValue(xDoc, nodeNameStlpce, "Rodic1miestoTB")

            Dim stlpecPohrebMatkaMeno As String = GetNodeValue(xDoc, nodeNameStlpce, "Rodic2meno")
            Dim stlpecPohrebMatkaPriezvisko As String = GetNodeValue(xDoc, nodeNameStlpce, "Rodic2priezvisko")
            Dim stlpecPohrebMatkaStav As String = GetNodeValue(xDoc, nodeNameStlpce, "Rodic2stav")
            Dim stlpecPohrebMatkaVierovyznanie As String = GetNodeValue(xDoc, nodeNameStlpce, "Rodic2vierovyznanie")
            Dim stlpecPohrebMatkaMiestoTB As String = GetNodeValue(xDoc, nodeNameStlpce, "Rodic2miestoTB")

            Dim stlpecPohrebManzelMeno As String = GetNodeValue(xDoc, nodeNameStlpce, "ManzMeno")
            Dim stlpecPohrebManzelPriezvisko As String = GetNodeValue(xDoc, nodeNameStlpce, "ManzPriezvisko")
            Dim stlpecPohrebManzelStav As String = GetNodeValue(xDoc, nodeNameStlpce, "ManzStav")
            Dim stlpecPohrebManzelVierovyznanie As String = GetNodeValue(xDoc, nodeNameStlpce, "ManzVierovyznanie")
            Dim stlpecPohrebManzelMiestoTB As String = GetNodeValue(xDoc, nodeNameStlpce, "ManzMiestoTB")

            Dim stlpecPohrebZomretyDatumNarodenia As String = GetNodeValue(xDoc, nodeNameStlpce, "DatNar")
            Dim stlpecPohrebZomretyDatumNarodeniaMIesto As String = GetNodeValue(xDoc, nodeNameStlpce, "MiestoNar")
            Dim stlpecPohrebZomretyStav As String = GetNodeValue(xDoc, nodeNameStlpce, "Stav")
            Dim stlpecPohrebZomretyPohlavie As String = GetNodeValue(xDoc, nodeNameStlpce, "Pohlavie")
            Dim stlpecPohrebZomretyUlica As String = GetNodeValue(xDoc, nodeNameStlpce, "Ulica")
            Dim stlpecPohrebZomretyPsc As String = GetNodeValue(xDoc, nodeNameStlpce, "Psc")
            Dim stlpecPohrebZomretyMesto As String = GetNodeValue(xDoc, nodeNameStlpce, "Mesto")
            Dim stlpecPohrebZomretyNemoc As String = GetNodeValue(xDoc, nodeNameStlpce, "Nemoc")

            Dim stlpecPohrebDatPohreb As String = GetNodeValue(xDoc, nodeNameStlpce, "DatPohrebu")
            Dim stlpecPohrebPohrebMiesto As String = GetNodeValue(xDoc, nodeNameStlpce, "PohrebMiesto")
            Dim stlpecPohrebKnaz As String = GetNodeValue(xDoc, nodeNameStlpce, "Knaz")
            Dim stlpecPohrebPozn As String = GetNodeValue(xDoc, nodeNameStlpce, "Poznamky")
            ' hodnotaDatPohreb is reused as a scratch holder for three date cells: burial date,
            ' death date and birth date, each parsed right after it is read.
            Dim hodnotaDatPohreb As String
            Dim hodnotaZbor, hodnotaZborRok, hodnotaZborPC As String
            Dim hodnotaPriezZom As String
            Dim hodnotaMenoZom As String
            Dim hodnotaPohrebMiestoNar As String
            Dim hodnotaPohrebStav As String
            Dim hodnotaPohrebPohlavie As String
            Dim hodnotaPohrebUlica As String
            Dim hodnotaPohrebMesto As String
            Dim hodnotaPohrebPsc As String
            Dim hodnotaNemoc As String
            Dim hodnotaPohrebMiesto As String
            Dim hodnotaPohrebKnaz As String
            Dim hodnotaPohrebPozn As String
            'Manzel
            Dim hodnotaManzelMeno As String
            Dim hodnotaManzelPriezvisko As String
            Dim hodnotaManzelStav As String
            Dim hodnotaManzelVierovyznanie As String
            Dim hodnotaManzelMiestoTB As String

            'matka
            Dim hodnotaMatkaMeno As String
            Dim hodnotaMatkaPriezvisko As String
            Dim hodnotaMatkaStav As String
            Dim hodnotaMatkaVierovyznanie As String
            Dim hodnotaMatkaMiestoTB As String

            'otec
            Dim hodnotaOtecMeno As String
            Dim hodnotaOtecPriezvisko As String
            Dim hodnotaOtecVierovyznanie As String
            Dim hodnotaOtecStav As String
            Dim hodnotaOtecMiestoTB As String
            ' Parsed dates of the current row: burial, birth of the deceased and death.
            Dim pohrebDatum As DateTime
            Dim datDatNar As DateTime
            Dim datDatumUmrtia As DateTime


            ' This RichTextBox is never shown; it only converts the plain note text to RTF for
            ' Poznamka.
            Dim rtb As New RichTextBox
            ' A single unit of work serves the whole import, with WriteLog off, so every lookup
            ' and every new object in all rows share one session.
            Dim unitOfWorkEvid As New UnitOfWorkSelneRix(oAplikaciaData) With {.WriteLog = False}
            ' Collects the text written to LogXlsNeimportovanePohreby.txt at the end.
            Dim sbLogNeimportovanePohreby As New Text.StringBuilder

            ' Lookup objects resolved per row; they live outside the loop and are reset to Nothing
            ' at its end.
            Dim cirkZbor As tCirkevnyZbor

            Dim vierovyznanieOtec As tVierovyznanie
            Dim vierovyznanieMatka As tVierovyznanie
            Dim vierovyznanieManzel As tVierovyznanie

            ' Village records for the birth place and burial place, found by NazovObce or created.
            Dim miestoNarodeniaZosnuly As Fw.Data.tObce
            Dim miestoPohrebu As Fw.Data.tObce

            ' Opens the progress splash with MaxPocetZaznamov as its maximum; SplashUpdate later
            ' reports the row index i against it.
            Fw.Win.AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "Pohreb", "", True, False)
            ' Reads at most MaxPocetZaznamov rows starting at PrvyRiadokDat, e.g. PrvyRiadokDat 3
            ' and MaxPocetZaznamov 100 give rows 3 to 102.
            For i As Integer = prvyRiadokDat To MaxPocetZaznamov + (prvyRiadokDat - 1)

                hodnotaZbor = GetCellValue(sheet, i, stlpecZbor)
                hodnotaZborRok = GetCellValue(sheet, i, stlpecZborRok)
                hodnotaZborPC = GetCellValue(sheet, i, stlpecZborPoradoveCislo)

                hodnotaDatPohreb = GetCellValue(sheet, i, stlpecPohrebDatPohreb)
                ' An empty burial date cell marks the end of the data, so the loop exits at the
                ' first such row even if later rows are filled.
                If String.IsNullOrEmpty(hodnotaDatPohreb) Then Exit For
                ' Parsed with Slovak culture, so a cell such as "12.3.1950" is read day first as
                ' 12 March 1950. A text that cannot be parsed throws and ends the import, and rows
                ' already committed stay stored.
                pohrebDatum = DateTime.Parse(hodnotaDatPohreb, CultureInfo.CreateSpecificCulture("sk-SK"))
                ' The death date is read into the same scratch string and parsed the same way, so
                ' an empty death date cell makes the parse throw.
                hodnotaDatPohreb = GetCellValue(sheet, i, stlpecPohrebDatumUmrtia)
                datDatumUmrtia = DateTime.Parse(hodnotaDatPohreb, CultureInfo.CreateSpecificCulture("sk-SK"))
                hodnotaPriezZom = GetCellValue(sheet, i, stlpecPohrebPriezvisko)
                hodnotaMenoZom = GetCellValue(sheet, i, stlpecPohrebMeno)

                hodnotaOtecMeno = GetCellValue(sheet, i, stlpecPohrebOtecMeno)
                hodnotaOtecPriezvisko = GetCellValue(sheet, i, stlpecPohrebOtecPriezvisko)
                hodnotaOtecStav = GetCellValue(sheet, i, stlpecPohrebOtecStav)
                hodnotaOtecVierovyznanie = GetCellValue(sheet, i, stlpecPohrebOtecVierovyznanie)
                hodnotaOtecMiestoTB = GetCellValue(sheet, i, stlpecPohrebOtecMiestoTB)

                hodnotaMatkaMeno = GetCellValue(sheet, i, stlpecPohrebMatkaMeno)
                hodnotaMatkaPriezvisko = GetCellValue(sheet, i, stlpecPohrebMatkaPriezvisko)
                hodnotaMatkaStav = GetCellValue(sheet, i, stlpecPohrebMatkaStav)
                hodnotaMatkaVierovyznanie = GetCellValue(sheet, i, stlpecPohrebMatkaVierovyznanie)
                hodnotaMatkaMiestoTB = GetCellValue(sheet, i, stlpecPohrebMatkaMiestoTB)

                hodnotaManzelMeno = GetCellValue(sheet, i, stlpecPohrebManzelMeno)
                hodnotaManzelPriezvisko = GetCellValue(sheet, i, stlpecPohrebManzelPriezvisko)
                hodnotaManzelStav = GetCellValue(sheet, i, stlpecPohrebManzelStav)
                hodnotaManzelVierovyznanie = GetCellValue(sheet, i, stlpecPohrebManzelVierovyznanie)
                hodnotaManzelMiestoTB = GetCellValue(sheet, i, stlpecPohrebManzelMiestoTB)

                ' The birth date of the deceased is also required to parse; it is later part of
                ' both the duplicate check and the person lookup.
                hodnotaDatPohreb = GetCellValue(sheet, i, stlpecPohrebZomretyDatumNarodenia)
                datDatNar = DateTime.Parse(hodnotaDatPohreb, CultureInfo.CreateSpecificCulture("sk-SK"))
                hodnotaPohrebMiestoNar = GetCellValue(sheet, i, stlpecPohrebZomretyDatumNarodeniaMIesto)
                hodnotaPohrebStav = GetCellValue(sheet, i, stlpecPohrebZomretyStav)
                hodnotaPohrebPohlavie = GetCellValue(sheet, i, stlpecPohrebZomretyPohlavie)
                hodnotaPohrebUlica = GetCellValue(sheet, i, stlpecPohrebZomretyUlica)
                hodnotaPohrebPsc = GetCellValue(sheet, i, stlpecPohrebZomretyPsc)
                hodnotaPohrebMesto = GetCellValue(sheet, i, stlpecPohrebZomretyMesto)
                hodnotaNemoc = GetCellValue(sheet, i, stlpecPohrebZomretyNemoc)
                hodnotaPohrebMiesto = GetCellValue(sheet, i, stlpecPohrebPohrebMiesto)
                hodnotaPohrebKnaz = GetCellValue(sheet, i, stlpecPohrebKnaz)
                hodnotaPohrebPozn = GetCellValue(sheet, i, stlpecPohrebPozn)

                Dim osZosnuly As tMelvavelOsoba
                Dim osDomacnost As tMelvavelOsoba
                Dim osSuperDomacnost As tMelvavelOsoba
                Dim adresazosnuly As tAdresa

                ' Working copies for the duplicate check. osMeno is replaced below by the first
                ' word of the name cell, while osPriezvisko keeps the full surname cell.
                Dim osMeno As String = hodnotaMenoZom
                Dim osPriezvisko As String = hodnotaPriezZom
                Dim osDatumNarodenia As DateTime = datDatNar
                Dim miestoNarodenia As String = hodnotaPohrebMiestoNar
                Dim pohrebDat As DateTime = pohrebDatum
                ' Splits the name cell on single spaces; the first word becomes menoZom. For
                ' example, "Ján Pavol" gives menoZom "Ján". The rest is joined back into
                ' priezviskoZom.
                Dim priezviskoSplit() As String = hodnotaMenoZom.Split(" ")
                Dim menoZom As String = priezviskoSplit(0)
                Dim priezviskoZom As String
                If priezviskoSplit.Length > 1 Then
                    priezviskoZom = priezviskoSplit(1)
                    For iPOhreb As Integer = 2 To priezviskoSplit.Length - 1
                        priezviskoZom = priezviskoZom & " " & priezviskoSplit(iPOhreb)
                    Next
                End If
                ' From here the duplicate check and the deceased lookup compare Meno with the
                ' first word only. A new person, however, stores the whole name cell.
                osMeno = menoZom

                'skontrolovat pohreb ak existuje
                Dim pohreb As tMelvavelPohreb = unitOfWorkEvid.FindObject(Of tMelvavelPohreb)(CriteriaOperator.Parse("DatumPohrebu=? AND Osoba.Priezvisko=? AND Osoba.Meno=? AND Osoba.DatumNarodenia=?", pohrebDat, osPriezvisko, osMeno, osDatumNarodenia))

                ' A burial with the same date whose person matches first name word, surname and
                ' birth date already exists. The row is skipped before any object is created and
                ' before the splash is updated.
                If pohreb Is Nothing = False Then Continue For

                ' Reports progress at row index i with the deceased's name.
                Fw.Win.AplikaciaWin.SplashUpdate(String.Format(CStr(2314), "Pohreb : Meno - {0} Priezvisko - {1}", hodnotaMenoZom, hodnotaPriezZom), "", i, False)

                Dim eKnaz As tMelvavelOsoba
                Dim osManzel As tMelvavelOsoba
                Dim manzelAdresa As tAdresa
                Dim matkaAdresa As tAdresa
                Dim otecAdresa As tAdresa
                ' The new burial is created in the shared unit of work; its own fields come
                ' straight from the row, and TypPohrebu is 0 here and again before saving.
                Dim melvavelPohreb As New tMelvavelPohreb(unitOfWorkEvid)
                melvavelPohreb.EvidencneCislo = hodnotaZborPC
                melvavelPohreb.DatumPohrebu = pohrebDatum
                melvavelPohreb.DatumUmrtia = datDatumUmrtia
                melvavelPohreb.TypPohrebu = 0
                melvavelPohreb.Rok = hodnotaZborRok
                ' Assigning Text and reading Rtf stores the note as RTF in Poznamka; Poznamka2
                ' keeps the same note as plain text.
                rtb.Text = hodnotaPohrebPozn
                melvavelPohreb.Poznamka = rtb.Rtf
                melvavelPohreb.Poznamka2 = hodnotaPohrebPozn

                ' The burial place is looked up by exact village name and created when absent.
                ' Because the unit of work is committed after each row, a village created for one
                ' row is found by later rows instead of being created again.
                If hodnotaPohrebMiesto Is Nothing Then
                    miestoPohrebu = Nothing
                Else
                    miestoPohrebu = unitOfWorkEvid.FindObject(Of Fw.Data.tObce)(CriteriaOperator.Parse("NazovObce=?", hodnotaPohrebMiesto))
                    If miestoPohrebu Is Nothing Then
                        miestoPohrebu = New Fw.Data.tObce(unitOfWorkEvid)
                        miestoPohrebu.NazovObce = hodnotaPohrebMiesto
                    End If
                End If

                melvavelPohreb.MiestoPohrebu = miestoPohrebu

                'cirkevný zbor
                If hodnotaZbor Is Nothing Then
                    ' No congregation name in the row leaves the congregation empty for the
                    ' burial, the deceased, the priest and any parent or spouse that would join
                    ' it.
                    cirkZbor = Nothing
                Else
                    ' Congregations are matched by Nazov. A newly created one takes the burial
                    ' place of this row as its town.
                    cirkZbor = unitOfWorkEvid.FindObject(Of tCirkevnyZbor)(CriteriaOperator.Parse("Nazov=?", hodnotaZbor))
                    If cirkZbor Is Nothing Then
                        cirkZbor = New tCirkevnyZbor(unitOfWorkEvid)
                        cirkZbor.Nazov = hodnotaZbor
                        cirkZbor.MestoCirkZborbu = miestoPohrebu
                    End If
                End If

                'eKnaz
                If hodnotaPohrebKnaz Is Nothing Then
                    eKnaz = Nothing
                Else
                    ' The priest cell is split on spaces, and the last word is taken as the
                    ' surname for both the lookup and a new record.
                    Dim pole As String() = hodnotaPohrebKnaz.Split(" ")
                    ' The priest is matched by the last word of the cell against every tMelvavelOsoba,
                    ' not only priests. Any person with that surname is reused, and their name,
                    ' title and type are not changed.
                    eKnaz = unitOfWorkEvid.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Priezvisko=?", pole(pole.Length - 1)))
                    If eKnaz Is Nothing Then
                        eKnaz = New tMelvavelOsoba(unitOfWorkEvid)
                        ' Name layout for a new priest. With two words the first is the first
                        ' name, and no title is set. With three or more the first word is a title,
                        ' e.g. "Mgr. Ján Novák" gives title "Mgr.", name "Ján", surname "Novák".
                        If pole.Length = 2 Then
                            eKnaz.Meno = pole(0)
                        Else
                            ' Titles are found by exact text or created with the same text as both
                            ' Titul and TitulPopis.
                            Dim otitul As tTitul = unitOfWorkEvid.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", pole(0)))
                            If otitul Is Nothing Then
                                otitul = New tTitul(unitOfWorkEvid)
                                otitul.Titul = pole(0)
                                otitul.TitulPopis = pole(0)
                            Else
                            End If
                            eKnaz.Titul = otitul
                            If pole.Length = 3 Then
                                eKnaz.Meno = pole(1)
                            Else
                                ' With four or more words the second and third words are joined
                                ' without a space to form the first name, and any further middle
                                ' words are dropped.
                                eKnaz.Meno = pole(1) & pole(2)
                            End If

                        End If
                        eKnaz.Priezvisko = pole(pole.Length - 1)
                        ' Gender is guessed from the end of the whole cell. Ending in "ová", or in
                        ' "ká", "lá", "ná" or "há" after upper-casing, gives Žena, and anything
                        ' else gives Muž. For example "Nováková" ends in "OVÁ" and so is Žena.
                        If Right(hodnotaPohrebKnaz, 3).Trim.ToUpper.Equals("OVÁ") Or _
                           Right(hodnotaPohrebKnaz, 2).Trim.ToUpper.Equals("KÁ") Or _
                           Right(hodnotaPohrebKnaz, 2).Trim.ToUpper.Equals("LÁ") Or _
                           Right(hodnotaPohrebKnaz, 2).Trim.ToUpper.Equals("NÁ") Or _
                        Right(hodnotaPohrebKnaz, 2).Trim.ToUpper.Equals("HÁ") Then
                            eKnaz.Pohlavie = enumPohlavie.Žena
                        Else
                            eKnaz.Pohlavie = enumPohlavie.Muž
                        End If

                        ' Only a newly created priest is typed as Kňaz and tied to this row's
                        ' congregation; a reused person is left unchanged.
                        eKnaz.TypOsoby = tMelvavelOsoba.EnumKnaz.Kňaz
                        eKnaz.CirkZbor = cirkZbor
                    End If
                End If

                ' With both name cells empty there is no deceased person. Otherwise an existing
                ' person with the same first name word, surname and birth date is reused.
                If String.IsNullOrEmpty(hodnotaMenoZom) And String.IsNullOrEmpty(hodnotaPriezZom) Then
                    osZosnuly = Nothing
                Else
                    osZosnuly = unitOfWorkEvid.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia=? ", menoZom, hodnotaPriezZom, datDatNar))
                    If osZosnuly Is Nothing Then

                        osZosnuly = New tMelvavelOsoba(unitOfWorkEvid)
                        adresazosnuly = New tAdresa(unitOfWorkEvid)

                        ' Names are cut to 20 characters and surnames to 30, e.g. a 35-character
                        ' surname keeps its first 30. The same limits apply to father, mother and
                        ' spouse.
                        If hodnotaMenoZom.Length > 20 Then
                            osZosnuly.Meno = hodnotaMenoZom.Substring(0, 20)
                        Else
                            osZosnuly.Meno = hodnotaMenoZom
                        End If
                        If hodnotaPriezZom.Length > 30 Then
                            osZosnuly.Priezvisko = hodnotaPriezZom.Substring(0, 30)
                        Else
                            osZosnuly.Priezvisko = hodnotaPriezZom
                        End If
                        osZosnuly.DatumNarodenia = datDatNar
                        osZosnuly.CirkZbor = cirkZbor
                        ' The priest of this burial row is also stored as KnazKrstu on the newly
                        ' created deceased person.
                        osZosnuly.KnazKrstu = eKnaz
                        osZosnuly.Zosnuly = True
                        ' A new deceased person counts as a non-member when the row has no PC
                        ' value.
                        If String.IsNullOrEmpty(hodnotaZborPC) Then
                            osZosnuly.ClenCirkvi = False
                        Else


                            Select Case hodnotaZbor
                                Case "Dolný Kubín", "Tvrdošín"

                                Case Else

                            End Select

                        End If

                        ' The birth place is resolved like the burial place: exact NazovObce
                        ' match, else a new village with that name.
                        If hodnotaPohrebMiestoNar Is Nothing Then
                            miestoNarodeniaZosnuly = Nothing
                        Else
                            miestoNarodeniaZosnuly = unitOfWorkEvid.FindObject(Of Fw.Data.tObce)(CriteriaOperator.Parse("NazovObce=?", hodnotaPohrebMiestoNar))
                            If miestoNarodeniaZosnuly Is Nothing Then
                                miestoNarodeniaZosnuly = New Fw.Data.tObce(unitOfWorkEvid)
                                miestoNarodeniaZosnuly.NazovObce = hodnotaPohrebMiestoNar
                            End If
                        End If
                        osZosnuly.MiestoNarodenia = miestoNarodeniaZosnuly

                        osZosnuly.DatumPohrebu = pohrebDatum

                        osZosnuly.MiestoPohrebu = miestoPohrebu


                        ' Only the exact text "muž" gives Muž; any other value, including an empty
                        ' cell, gives Žena.
                        If hodnotaPohrebPohlavie = "muž" Then
                            osZosnuly.Pohlavie = enumPohlavie.Muž
                        Else
                            osZosnuly.Pohlavie = enumPohlavie.Žena
                        End If

                        ' The deceased gets one address built from the street, PSC and town cells.
                        ' It is added to Adresy and used as both home and postal address.
                        adresazosnuly.Mesto = hodnotaPohrebMesto
                        adresazosnuly.PSC = hodnotaPohrebPsc
                        adresazosnuly.Ulica = hodnotaPohrebUlica

                        osZosnuly.Adresy.Add(adresazosnuly)


                        osZosnuly.DomacaAdresa = adresazosnuly
                        osZosnuly.PostovaAdresa = adresazosnuly

                        ' Masculine and feminine forms map to the same status value, and the
                        ' status is stored on both the person and the burial. An unlisted or empty
                        ' status leaves both unchanged.
                        Select Case hodnotaPohrebStav
                            Case "slobodný"
                                osZosnuly.StavOsoby = EnumStavOsoby.Slobodný_á
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Slobodný_á

                            Case "slobodná"
                                osZosnuly.StavOsoby = EnumStavOsoby.Slobodný_á
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Slobodný_á
                            Case "ženatý"
                                osZosnuly.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                            Case "vydatá"
                                osZosnuly.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                            Case "rozvedený"
                                osZosnuly.StavOsoby = EnumStavOsoby.Rozvedený_á
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Rozvedený_á
                            Case "rozvedená"
                                osZosnuly.StavOsoby = EnumStavOsoby.Rozvedený_á
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Rozvedený_á
                            Case "vdovec"
                                osZosnuly.StavOsoby = EnumStavOsoby.Vdovec_á
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Vdovec_á
                            Case "vdova"
                                osZosnuly.StavOsoby = EnumStavOsoby.Vdovec_á
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Vdovec_á
                        End Select

                    Else

                        ' A reused deceased person keeps its stored status; only the burial gets
                        ' the status from this row.
                        Select Case hodnotaPohrebStav
                            Case "slobodný"
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Slobodný_á
                            Case "slobodná"
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Slobodný_á
                            Case "ženatý"
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                            Case "vydatá"
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                            Case "rozvedený"
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Rozvedený_á
                            Case "rozvedená"
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Rozvedený_á
                            Case "vdovec"
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Vdovec_á
                            Case "vdova"
                                melvavelPohreb.StavOsoby = EnumStavOsoby.Vdovec_á
                        End Select

                    End If
                End If

                ' The father is resolved only when his name or surname is filled, otherwise the
                ' burial and the deceased get no father.
                If String.IsNullOrEmpty(hodnotaOtecMeno) And String.IsNullOrEmpty(hodnotaOtecPriezvisko) Then
                    osDomacnost = Nothing
                Else

                    ' Without a town the father is matched by name and surname among persons with
                    ' no birth date.
                    If String.IsNullOrEmpty(hodnotaOtecMiestoTB) = True Then
                        osDomacnost = unitOfWorkEvid.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia is null", hodnotaOtecMeno, hodnotaOtecPriezvisko))

                    Else
                        ' After removing spaces, this compares the father's name, surname and town
                        ' with the deceased's. When all three are equal, the lookup also requires
                        ' an empty birth date. That keeps it from returning a record with a birth
                        ' date set, such as the deceased person created above.
                        If Regex.Replace(hodnotaMenoZom, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(hodnotaOtecMeno, " ", "", RegexOptions.IgnoreCase) And
                        Regex.Replace(hodnotaPriezZom, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(hodnotaOtecPriezvisko, " ", "", RegexOptions.IgnoreCase) And
                        Regex.Replace(hodnotaPohrebMesto, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(hodnotaOtecMiestoTB, " ", "", RegexOptions.IgnoreCase) Then
                            osDomacnost = unitOfWorkEvid.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? AND DatumNarodenia is null", hodnotaOtecMeno, hodnotaOtecPriezvisko, hodnotaOtecMiestoTB))
                        Else
                            osDomacnost = unitOfWorkEvid.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", hodnotaOtecMeno, hodnotaOtecPriezvisko, hodnotaOtecMiestoTB))
                        End If
                    End If
                    ' A new father gets gender Muž and a single address holding only the town
                    ' cell, used as home and postal address. He starts as a non-member.
                    If osDomacnost Is Nothing Then
                        osDomacnost = New tMelvavelOsoba(unitOfWorkEvid)
                        otecAdresa = New tAdresa(unitOfWorkEvid)
                        If hodnotaOtecMeno.Length > 20 Then
                            osDomacnost.Meno = hodnotaOtecMeno.Substring(0, 20)
                        Else
                            osDomacnost.Meno = hodnotaOtecMeno
                        End If
                        If hodnotaOtecPriezvisko.Length > 30 Then
                            osDomacnost.Priezvisko = hodnotaOtecPriezvisko.Substring(0, 30)
                        Else
                            osDomacnost.Priezvisko = hodnotaOtecPriezvisko
                        End If
                        osDomacnost.Pohlavie = enumPohlavie.Muž
                        otecAdresa.Mesto = hodnotaOtecMiestoTB
                        osDomacnost.Adresy.Add(otecAdresa)
                        osDomacnost.DomacaAdresa = otecAdresa
                        osDomacnost.PostovaAdresa = otecAdresa
                        osDomacnost.ClenCirkvi = False

                        ' A town cell of exactly "+" marks the father as deceased; the same "+" is
                        ' also stored as his address town.
                        If hodnotaOtecMiestoTB = "+" Then
                            osDomacnost.Zosnuly = True
                        Else
                        End If

                        ' Confessions are matched by Nazov and created when absent with the cell
                        ' text as both name and description.
                        If hodnotaOtecVierovyznanie Is Nothing Then
                            vierovyznanieOtec = Nothing
                        Else
                            vierovyznanieOtec = unitOfWorkEvid.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", hodnotaOtecVierovyznanie))
                            If vierovyznanieOtec Is Nothing Then
                                vierovyznanieOtec = New tVierovyznanie(unitOfWorkEvid)
                                vierovyznanieOtec.Nazov = hodnotaOtecVierovyznanie
                                vierovyznanieOtec.Popis = hodnotaOtecVierovyznanie
                            End If
                        End If
                        osDomacnost.Vierovyznanie = vierovyznanieOtec
                        ' Membership is decided only when both town and confession cells are
                        ' filled; otherwise ClenCirkvi stays False as set above.
                        If hodnotaOtecMiestoTB Is Nothing = False And hodnotaOtecVierovyznanie Is Nothing = False Then
                            ' Both sides have spaces removed, and the confession also has dots
                            ' removed before being compared with "evav". For example, "ev. a. v."
                            ' becomes "evav". When the town equals the congregation name, the
                            ' father becomes a member of this row's congregation.
                            If Regex.Replace(hodnotaZbor, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(hodnotaOtecMiestoTB, " ", "", RegexOptions.IgnoreCase) And
                                Regex.Replace(hodnotaOtecVierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                osDomacnost.ClenCirkvi = True
                                osDomacnost.CirkZbor = cirkZbor
                            Else
                                ' For the congregation "Dolný Kubín" a matching confession also
                                ' makes the father a member when his town is one of the listed
                                ' villages; any other town keeps him a non-member.
                                If hodnotaZbor = "Dolný Kubín" And Regex.Replace(hodnotaOtecVierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                    Select Case hodnotaOtecMiestoTB
                                        Case "Bziny", "Oravský Podzámok",
                                        "Dolná Lehota", "Horná Lehota",
                                        "Sedliacka Dubová", "Chlebnice",
                                        "Dlhá", "Krivá", "Dlhá nad Oravou"
                                            osDomacnost.ClenCirkvi = True
                                            osDomacnost.CirkZbor = cirkZbor
                                        Case Else
                                            osDomacnost.ClenCirkvi = False
                                    End Select
                                Else
                                    osDomacnost.ClenCirkvi = False
                                End If
                            End If
                        Else
                        End If

                        ' Only masculine status forms are recognised for the father. "+" sets the
                        ' deceased status and the Zosnuly flag; any other text leaves the status
                        ' unset.
                        Select Case hodnotaOtecStav
                            Case "slobodný"
                                osDomacnost.StavOsoby = EnumStavOsoby.Slobodný_á
                            Case "ženatý"
                                osDomacnost.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                            Case "rozvedený"
                                osDomacnost.StavOsoby = EnumStavOsoby.Rozvedený_á
                            Case "vdovec"
                                osDomacnost.StavOsoby = EnumStavOsoby.Vdovec_á
                            Case "+"
                                osDomacnost.StavOsoby = EnumStavOsoby.Zosnulý_á
                                osDomacnost.Zosnuly = True

                        End Select
                    End If

                End If

                'matka

                If String.IsNullOrEmpty(hodnotaMatkaMeno) And String.IsNullOrEmpty(hodnotaMatkaPriezvisko) Then
                    ' The mother follows the same lookup, creation and membership rules as the
                    ' father, but with gender Žena and feminine status forms.
                    osSuperDomacnost = Nothing
                Else

                    ' Without a town the mother is matched by name and surname among persons with
                    ' no birth date.
                    If String.IsNullOrEmpty(hodnotaMatkaMiestoTB) Then
                        osSuperDomacnost = unitOfWorkEvid.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia is null", hodnotaMatkaMeno, hodnotaMatkaPriezvisko))
                    Else
                        If Regex.Replace(hodnotaMenoZom, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(hodnotaMatkaMeno, " ", "", RegexOptions.IgnoreCase) And
                        Regex.Replace(hodnotaPriezZom, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(hodnotaMatkaPriezvisko, " ", "", RegexOptions.IgnoreCase) And
                        Regex.Replace(hodnotaPohrebMesto, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(hodnotaMatkaMiestoTB, " ", "", RegexOptions.IgnoreCase) Then
                            osSuperDomacnost = unitOfWorkEvid.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? AND DatumNarodenia is null", hodnotaMatkaMeno, hodnotaMatkaPriezvisko, hodnotaMatkaMiestoTB))
                        Else
                            osSuperDomacnost = unitOfWorkEvid.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", hodnotaMatkaMeno, hodnotaMatkaPriezvisko, hodnotaMatkaMiestoTB))
                        End If
                    End If
                    ' A new mother gets one address holding only the town cell, and a town of "+"
                    ' marks her deceased.
                    If osSuperDomacnost Is Nothing Then
                        osSuperDomacnost = New tMelvavelOsoba(unitOfWorkEvid)
                        matkaAdresa = New tAdresa(unitOfWorkEvid)

                        If hodnotaMatkaMeno.Length > 20 Then
                            osSuperDomacnost.Meno = hodnotaMatkaMeno.Substring(0, 20)
                        Else
                            osSuperDomacnost.Meno = hodnotaMatkaMeno
                        End If
                        If hodnotaMatkaPriezvisko.Length > 30 Then
                            osSuperDomacnost.Priezvisko = hodnotaMatkaPriezvisko.Substring(0, 30)
                        Else
                            osSuperDomacnost.Priezvisko = hodnotaMatkaPriezvisko
                        End If
                        ' The mother is always created as Žena, regardless of the deceased's
                        ' gender.
                        osSuperDomacnost.Pohlavie = enumPohlavie.Žena
                        matkaAdresa.Mesto = hodnotaMatkaMiestoTB
                        osSuperDomacnost.Adresy.Add(matkaAdresa)
                        osSuperDomacnost.DomacaAdresa = matkaAdresa
                        osSuperDomacnost.PostovaAdresa = matkaAdresa

                        If hodnotaMatkaMiestoTB = "+" Then
                            osSuperDomacnost.Zosnuly = True
                        Else
                        End If
                        osSuperDomacnost.ClenCirkvi = False

                        If hodnotaMatkaVierovyznanie Is Nothing Then
                            vierovyznanieMatka = Nothing
                        Else
                            vierovyznanieMatka = unitOfWorkEvid.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", hodnotaMatkaVierovyznanie))
                            If vierovyznanieMatka Is Nothing Then
                                vierovyznanieMatka = New tVierovyznanie(unitOfWorkEvid)
                                vierovyznanieMatka.Nazov = hodnotaMatkaVierovyznanie
                                vierovyznanieMatka.Popis = hodnotaMatkaVierovyznanie
                            End If
                        End If
                        osSuperDomacnost.Vierovyznanie = vierovyznanieMatka
                        ' Membership follows the father's rule: the town must equal the
                        ' congregation name, or for "Dolný Kubín" be one of the listed villages.
                        ' The confession must reduce to "evav" after removing dots and spaces.
                        If hodnotaMatkaMiestoTB Is Nothing = False And hodnotaMatkaVierovyznanie Is Nothing = False Then
                            If Regex.Replace(hodnotaZbor, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(hodnotaMatkaMiestoTB, " ", "", RegexOptions.IgnoreCase) And
                                Regex.Replace(hodnotaMatkaVierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                osSuperDomacnost.ClenCirkvi = True
                                osSuperDomacnost.CirkZbor = cirkZbor
                            Else
                                If hodnotaZbor = "Dolný Kubín" And Regex.Replace(hodnotaMatkaVierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                    Select Case hodnotaMatkaMiestoTB
                                        Case "Bziny", "Oravský Podzámok",
                                        "Dolná Lehota", "Horná Lehota",
                                        "Sedliacka Dubová", "Chlebnice",
                                        "Dlhá", "Krivá", "Dlhá nad Oravou"
                                            osSuperDomacnost.ClenCirkvi = True
                                            osSuperDomacnost.CirkZbor = cirkZbor
                                        Case Else
                                            osSuperDomacnost.ClenCirkvi = False
                                    End Select
                                Else
                                    osSuperDomacnost.ClenCirkvi = False
                                End If
                            End If
                        Else
                        End If

                        ' Only feminine status forms are recognised for the mother; "+" marks her
                        ' deceased.
                        Select Case hodnotaMatkaStav
                            Case "slobodná"
                                osSuperDomacnost.StavOsoby = EnumStavOsoby.Slobodný_á
                            Case "vydatá"
                                osSuperDomacnost.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                            Case "rozvedená"
                                osSuperDomacnost.StavOsoby = EnumStavOsoby.Rozvedený_á
                            Case "vdova"
                                osSuperDomacnost.StavOsoby = EnumStavOsoby.Vdovec_á
                            Case "+"
                                osSuperDomacnost.StavOsoby = EnumStavOsoby.Zosnulý_á
                                osSuperDomacnost.Zosnuly = True

                        End Select
                    End If
                End If

                'manzel/ka
                If String.IsNullOrEmpty(hodnotaManzelMeno) And String.IsNullOrEmpty(hodnotaManzelPriezvisko) Then
                    ' With both spouse name cells empty the burial and the deceased get no spouse.
                    osManzel = Nothing
                Else

                    ' Unlike the parents, the spouse lookup has no birth date condition; without a
                    ' town, any person with the same name and surname is reused.
                    If String.IsNullOrEmpty(hodnotaManzelMiestoTB) Then
                        osManzel = unitOfWorkEvid.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=?", hodnotaManzelMeno, hodnotaManzelPriezvisko))

                    Else
                        osManzel = unitOfWorkEvid.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", hodnotaManzelMeno, hodnotaManzelPriezvisko, hodnotaManzelMiestoTB))
                    End If
                    ' A new spouse gets one address from the town cell and starts as a non-member,
                    ' and a town of "+" marks the spouse deceased.
                    If osManzel Is Nothing Then
                        osManzel = New tMelvavelOsoba(unitOfWorkEvid)
                        manzelAdresa = New tAdresa(unitOfWorkEvid)

                        ' An empty first name is stored as it is; a longer one is cut to 20
                        ' characters.
                        If String.IsNullOrEmpty(hodnotaManzelMeno) Then
                            osManzel.Meno = hodnotaManzelMeno
                        Else
                            If hodnotaManzelMeno.Length > 20 Then
                                osManzel.Meno = hodnotaManzelMeno.Substring(0, 20)
                            Else
                                osManzel.Meno = hodnotaManzelMeno
                            End If
                        End If
                        If hodnotaManzelPriezvisko.Length > 30 Then
                            osManzel.Priezvisko = hodnotaManzelPriezvisko.Substring(0, 30)
                        Else
                            osManzel.Priezvisko = hodnotaManzelPriezvisko
                        End If

                        manzelAdresa.Mesto = hodnotaManzelMiestoTB
                        osManzel.Adresy.Add(manzelAdresa)
                        osManzel.DomacaAdresa = manzelAdresa
                        osManzel.PostovaAdresa = manzelAdresa

                        osManzel.ClenCirkvi = False


                        If hodnotaManzelMiestoTB = "+" Then
                            osManzel.Zosnuly = True
                        Else
                        End If

                        If hodnotaManzelVierovyznanie Is Nothing Then
                            vierovyznanieManzel = Nothing
                        Else
                            vierovyznanieManzel = unitOfWorkEvid.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", hodnotaManzelVierovyznanie))
                            If vierovyznanieManzel Is Nothing Then
                                vierovyznanieManzel = New tVierovyznanie(unitOfWorkEvid)
                                vierovyznanieManzel.Nazov = hodnotaManzelVierovyznanie
                                vierovyznanieManzel.Popis = hodnotaManzelVierovyznanie
                            End If
                        End If
                        osManzel.Vierovyznanie = vierovyznanieManzel
                        If hodnotaManzelMiestoTB Is Nothing = False And hodnotaManzelVierovyznanie Is Nothing = False Then
                            If Regex.Replace(hodnotaZbor, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(hodnotaManzelMiestoTB, " ", "", RegexOptions.IgnoreCase) And
                                Regex.Replace(hodnotaManzelVierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                osManzel.ClenCirkvi = True
                                osManzel.CirkZbor = cirkZbor
                            Else
                                If hodnotaZbor = "Dolný Kubín" And Regex.Replace(hodnotaManzelVierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                    Select Case hodnotaManzelMiestoTB
                                        Case "Bziny", "Oravský Podzámok",
                                        "Dolná Lehota", "Horná Lehota",
                                        "Sedliacka Dubová", "Chlebnice",
                                        "Dlhá", "Krivá", "Dlhá nad Oravou"
                                            osManzel.ClenCirkvi = True
                                            osManzel.CirkZbor = cirkZbor
                                        Case Else
                                            osManzel.ClenCirkvi = False
                                    End Select
                                Else
                                    osManzel.ClenCirkvi = False
                                End If
                            End If
                        Else
                        End If

                        ' The spouse gets the opposite gender to the deceased: "muž" in the gender
                        ' cell gives Žena, any other value gives Muž.
                        If hodnotaPohrebPohlavie = "muž" Then
                            osManzel.Pohlavie = enumPohlavie.Žena
                        Else
                            osManzel.Pohlavie = enumPohlavie.Muž
                        End If

                        ' Both masculine and feminine status forms are accepted for the spouse,
                        ' and "+" marks the spouse deceased.
                        Select Case hodnotaManzelStav
                            Case "slobodný"
                                osManzel.StavOsoby = EnumStavOsoby.Slobodný_á
                            Case "slobodná"
                                osManzel.StavOsoby = EnumStavOsoby.Slobodný_á
                            Case "ženatý"
                                osManzel.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                            Case "vydatá"
                                osManzel.StavOsoby = EnumStavOsoby.Ženatý_Vydatá
                            Case "rozvedený"
                                osManzel.StavOsoby = EnumStavOsoby.Rozvedený_á
                            Case "rozvedená"
                                osManzel.StavOsoby = EnumStavOsoby.Rozvedený_á
                            Case "vdovec"
                                osManzel.StavOsoby = EnumStavOsoby.Vdovec_á
                            Case "vdova"
                                osManzel.StavOsoby = EnumStavOsoby.Vdovec_á
                            Case "+"
                                osManzel.StavOsoby = EnumStavOsoby.Zosnulý_á
                                osManzel.Zosnuly = True

                        End Select

                    End If
                End If
                ' The resolved relatives are linked both on the deceased person and on the burial
                ' record.
                osZosnuly.Otec = osDomacnost
                osZosnuly.Matka = osSuperDomacnost
                osZosnuly.Manzel = osManzel

                melvavelPohreb.Osoba = osZosnuly
                melvavelPohreb.Otec = osDomacnost
                melvavelPohreb.Matka = osSuperDomacnost
                melvavelPohreb.Manzel = osManzel

                melvavelPohreb.CirkZbor = cirkZbor
                melvavelPohreb.Knaz = eKnaz
                melvavelPohreb.Diagnoza = hodnotaNemoc
                melvavelPohreb.DatumPohrebu = pohrebDatum
                melvavelPohreb.TypPohrebu = 0
                ' Save and CommitChanges store this row before ZapisPriNovom runs on the stored
                ' burial. The second commit stores whatever it changed in the same unit of work.
                melvavelPohreb.Save()
                unitOfWorkEvid.CommitChanges()


                melvavelPohreb.ZapisPriNovom()

                unitOfWorkEvid.CommitChanges()
                ' A Dim without an initializer inside a VB loop keeps its value between passes, so
                ' these references are cleared explicitly before the next row.
                eKnaz = Nothing
                cirkZbor = Nothing
                osZosnuly = Nothing
                osDomacnost = Nothing
                osSuperDomacnost = Nothing
                osManzel = Nothing
                matkaAdresa = Nothing
                otecAdresa = Nothing
                adresazosnuly = Nothing
                vierovyznanieMatka = Nothing
                vierovyznanieOtec = Nothing
                miestoPohrebu = Nothing
                miestoNarodeniaZosnuly = Nothing
                melvavelPohreb = Nothing
            Next
            ' After the loop the collected log text is written as bytes to
            ' LogXlsNeimportovanePohreby.txt.
            Fw.Base.Subory.StrToFile(Fw.Base.Retazce.StringToByteArray(sbLogNeimportovanePohreby.ToString), "LogXlsNeimportovanePohreby.txt")

            ' CleanUp from the base class runs only when the loop finishes; an exception in a row
            ' skips it.
            CleanUp()
        End Sub
    End Class
End Namespace

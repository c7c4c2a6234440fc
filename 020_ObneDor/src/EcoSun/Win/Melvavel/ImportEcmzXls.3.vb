' Imports confirmation records from an Excel sheet into the church register, once the user agrees
' to import the chosen file. The configuration document xDoc gives the first data row, the row
' limit and the column of every field. Each row then becomes a tMelvavelKonfirmacia linked to the
' confirmed person, father, mother, priest, congregation and places. Every linked entity is looked
' up by its natural key in one UnitOfWorkEcoSun and created only when missing. Each row is
' committed on its own, so later rows find what earlier rows created, and the loop stops at the
' first row that lacks a birth, baptism or confirmation date.
Imports System.Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports System.Text.RegularExpressions
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Melvavel

    Partial Class ImportEcmzXls
        Inherits ImportXlsDX

#Region "Konfirmacie"

        ''' <summary>
        ''' Takes its file from a dialog the caller has already shown: the file name appears in the
        ''' yes/no prompt and the dialog itself is passed on to SetSheet.
        ''' </summary>
        Private Sub ImportXlsMelvavelKonfirmacia(ByVal openFileDialog As OpenFileDialog)

            If ObneDor.Fw.Win.Info.Yn("Importovať Konfirmácie zo súboru:", openFileDialog.FileName) Then

                Dim importXlsTabName = "ImportXLS/Konfirmacia/"
                Dim importXlsTabNameCols = String.Format("{0}Stlpce/", importXlsTabName)

                ' When SetSheet returns False the method leaves before any configuration value or
                ' cell is read, so nothing is written to the database.
                If Not SetSheet(openFileDialog, importXlsTabName) Then Exit Sub

                ' MaxPocetZaznamov caps how many sheet rows are visited and also sizes the
                ' progress splash; PrvyRiadokDat is the sheet row of the first record.
                Dim maxPocetSvazkov As Integer = GetNodeValue(xDoc, importXlsTabName, "MaxPocetZaznamov")
                Dim prvyRiadokDat As Integer = GetNodeValue(xDoc, importXlsTabName, "PrvyRiadokDat")

                ' Each value under the Stlpce node says where one field sits in the sheet, so a
                ' changed sheet layout needs only a configuration change, not a code change.
                Dim stlpecZbor As String = GetNodeValue(xDoc, importXlsTabNameCols, "Zbor")
                Dim stlpecRok As String = GetNodeValue(xDoc, importXlsTabNameCols, "Rok")
                Dim stlpecPC As String = GetNodeValue(xDoc, importXlsTabNameCols, "PC")
                Dim stlpecDatKonf As String = GetNodeValue(xDoc, importXlsTabNameCols, "DatKonf")
                Dim stlpecPriezKonf As String = GetNodeValue(xDoc, importXlsTabNameCols, "PriezKonf")
                Dim stlpecMenoKonf As String = GetNodeValue(xDoc, importXlsTabNameCols, "MenoKonf")
                Dim stlpecPohlavie As String = GetNodeValue(xDoc, importXlsTabNameCols, "Pohlavie")
                Dim stlpecDatNar As String = GetNodeValue(xDoc, importXlsTabNameCols, "DatNar")
                Dim stlpecMiestoNar As String = GetNodeValue(xDoc, importXlsTabNameCols, "MiestoNar")
                Dim stlpecDatKrstu As String = GetNodeValue(xDoc, importXlsTabNameCols, "DatKrstu")
                Dim stlpecMiestoKrstu As String = GetNodeValue(xDoc, importXlsTabNameCols, "MiestoKrstu")
                Dim stlpecTBulica As String = GetNodeValue(xDoc, importXlsTabNameCols, "TBulica")
                Dim stlpecTBpsc As String = GetNodeValue(xDoc, importXlsTabNameCols, "TBpsc")
                Dim stlpecTBmesto As String = GetNodeValue(xDoc, importXlsTabNameCols, "TBmesto")
                Dim stlpecRodic1meno As String = GetNodeValue(xDoc, importXlsTabNameCols, "Rodic1meno")
                Dim stlpecRodic1priezvisko As String = GetNodeValue(xDoc, importXlsTabNameCols, "Rodic1priezvisko")
                Dim stlpecRodic1vierovyznanie As String = GetNodeValue(xDoc, importXlsTabNameCols, "Rodic1vierovyznanie")
                Dim stlpecRodic1miestoTB As String = GetNodeValue(xDoc, importXlsTabNameCols, "Rodic1miestoTB")
                Dim stlpecRodic2meno As String = GetNodeValue(xDoc, importXlsTabNameCols, "Rodic2meno")
                Dim stlpecRodic2priezvisko As String = GetNodeValue(xDoc, importXlsTabNameCols, "Rodic2priezvisko")
                Dim stlpecRodic2vierovyznanie As String = GetNodeValue(xDoc, importXlsTabNameCols, "Rodic2vierovyznanie")
                Dim stlpecRodic2miestoTB As String = GetNodeValue(xDoc, importXlsTabNameCols, "Rodic2miestoTB")
                Dim stlpecKonfText As String = GetNodeValue(xDoc, importXlsTabNameCols, "KonfText")
                Dim stlpecKrKnaz As String = GetNodeValue(xDoc, importXlsTabNameCols, "KrKnaz")
                Dim stlpecPoznamky As String = GetNodeValue(xDoc, importXlsTabNameCols, "Poznamky")


                Dim zbor As String
                Dim rok As String
                Dim pc As String
                Dim datumKonf As String
                Dim priezKonf As String
                Dim menoKonf As String
                Dim pohlavieKonf As String
                Dim datumNar As String
                Dim miestoNarKonf As String
                Dim datumKrstu As String
                Dim miestoKrstu As String
                Dim tbUlica As String
                Dim tbPSC As String
                Dim tbMesto As String
                Dim rodic1Meno As String
                Dim rodic1Priezvisko As String
                Dim rodic1Vierovyznanie As String
                Dim rodic1MiestoTB As String
                Dim rodic2Meno As String
                Dim rodic2Priezvisko As String
                Dim rodic2Vierovyznanie As String
                Dim rodic2MiestoTB As String
                Dim kurzKonf As String
                Dim krKnaz As String
                Dim poznamka As String

                ' One hidden RichTextBox is reused for every row, only to turn the plain-text note
                ' into RTF markup for Poznamka.
                Dim rtb As New RichTextBox

                ' All lookups and new objects of the run share this single unit of work; because
                ' every row is committed separately, an exception in a later row leaves the
                ' earlier rows saved.
                Dim lUow As New UnitOfWorkEcoSun(oAplikaciaData)

                lUow.WriteLog = False

                Dim fsb As New StringBuilder
                AplikaciaWin.SplashInit(maxPocetSvazkov, "Import dát z Excelu", "Konfirmacia", "", True, False)

                ' Visits exactly maxPocetSvazkov rows starting at prvyRiadokDat; with a first row
                ' of 2 and a limit of 100 the loop reads rows 2 to 101.
                For i = prvyRiadokDat To maxPocetSvazkov + (prvyRiadokDat - 1)

                    zbor = GetCellValue(sheet, i, stlpecZbor)
                    rok = GetCellValue(sheet, i, stlpecRok)
                    pc = GetCellValue(sheet, i, stlpecPC)

                    ' The three dates are required and also mark the end of the data: the first
                    ' row with any of them empty ends the whole import, so a blank date in
                    ' mid-sheet drops every row after it. Date.Parse reads them in Slovak
                    ' day.month.year order and throws on unreadable text, which aborts the run
                    ' with earlier rows already committed.
                    datumNar = GetCellValue(sheet, i, stlpecDatNar)
                    If String.IsNullOrEmpty(datumNar) Then Exit For
                    Dim datNar = Date.Parse(datumNar, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                    datumKrstu = GetCellValue(sheet, i, stlpecDatKrstu)
                    If String.IsNullOrEmpty(datumKrstu) Then Exit For
                    Dim datKrstu = Date.Parse(datumKrstu, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                    datumKonf = GetCellValue(sheet, i, stlpecDatKonf)
                    If String.IsNullOrEmpty(datumKonf) Then Exit For
                    Dim datKonf = Date.Parse(datumKonf, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                    priezKonf = GetCellValue(sheet, i, stlpecPriezKonf)
                    menoKonf = GetCellValue(sheet, i, stlpecMenoKonf)
                    pohlavieKonf = GetCellValue(sheet, i, stlpecPohlavie)
                    miestoNarKonf = GetCellValue(sheet, i, stlpecMiestoNar)
                    miestoKrstu = GetCellValue(sheet, i, stlpecMiestoKrstu)
                    tbUlica = GetCellValue(sheet, i, stlpecTBulica)
                    tbPSC = GetCellValue(sheet, i, stlpecTBpsc)
                    tbMesto = GetCellValue(sheet, i, stlpecTBmesto)
                    rodic1Meno = GetCellValue(sheet, i, stlpecRodic1meno)
                    rodic1Priezvisko = GetCellValue(sheet, i, stlpecRodic1priezvisko)
                    rodic1Vierovyznanie = GetCellValue(sheet, i, stlpecRodic1vierovyznanie)
                    rodic1MiestoTB = GetCellValue(sheet, i, stlpecRodic1miestoTB)
                    rodic2Meno = GetCellValue(sheet, i, stlpecRodic2meno)
                    rodic2Priezvisko = GetCellValue(sheet, i, stlpecRodic2priezvisko)
                    rodic2Vierovyznanie = GetCellValue(sheet, i, stlpecRodic2vierovyznanie)
                    rodic2MiestoTB = GetCellValue(sheet, i, stlpecRodic2miestoTB)
                    kurzKonf = GetCellValue(sheet, i, stlpecKonfText)
                    krKnaz = GetCellValue(sheet, i, stlpecKrKnaz)
                    poznamka = GetCellValue(sheet, i, stlpecPoznamky)

                    ' A confirmation already stored with the same date, surname, first name and
                    ' birth date counts as imported; the row is skipped before the splash update
                    ' and before anything is created, so running the same sheet twice adds
                    ' nothing.
                    Dim konfKazualia = lUow.FindObject(Of tMelvavelKonfirmacia)(CriteriaOperator.Parse("DatumKonfirmacie=? AND Osoba.Priezvisko=? AND Osoba.Meno=? AND Osoba.DatumNarodenia=?", datKonf, priezKonf, menoKonf, datNar))
                    If Not konfKazualia Is Nothing Then
                        Continue For
                    End If

                    ' The sheet row number i is passed as the progress position, so the bar
                    ' advances by row even when earlier rows were skipped.
                    AplikaciaWin.SplashUpdate(String.Format("Meno: {0} Priezvisko: {1}", menoKonf, priezKonf), "", i, False)

                    Dim nvKonfKazualia = New tMelvavelKonfirmacia(lUow)

                    nvKonfKazualia.EvidencneCislo = pc

                    nvKonfKazualia.DatumKrstu = datKrstu

                    nvKonfKazualia.Rok = rok
                    ' Poznamka receives the RTF produced by the text box, while Poznamka2 keeps
                    ' the same note as plain text.
                    rtb.Text = poznamka
                    nvKonfKazualia.Poznamka = rtb.Rtf
                    nvKonfKazualia.Poznamka2 = poznamka
                    nvKonfKazualia.DatumKonfirmacie = datKonf

                    nvKonfKazualia.KonfirmVers = kurzKonf

                    ' Places follow a find-or-create rule by exact NazovObce. A Nothing cell
                    ' leaves the reference Nothing, and a created tObce is saved only through the
                    ' row's commit.
                    Dim miesto1 As tObce = Nothing
                    Dim miestoKonf As tObce = Nothing

                    If Not miestoKrstu Is Nothing Then

                        miesto1 = lUow.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", miestoKrstu))
                        If miesto1 Is Nothing Then
                            miesto1 = New tObce(lUow)
                            miesto1.NazovObce = miestoKrstu
                        End If

                    End If

                    nvKonfKazualia.MiestoKrstu = miesto1

                    ' The congregation name from the sheet is also used as the town name of the
                    ' confirmation place.
                    If Not zbor Is Nothing Then

                        miestoKonf = lUow.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", zbor))
                        If miestoKonf Is Nothing Then
                            miestoKonf = New tObce(lUow)
                            miestoKonf.NazovObce = zbor
                        End If

                    End If

                    nvKonfKazualia.MiestoKonfirmacie = miestoKonf

                    ' The congregation is found by exact Nazov; a new one takes the confirmation
                    ' place as its town, so it must be resolved after miestoKonf.
                    Dim cz As tCirkevnyZbor = Nothing
                    If Not zbor Is Nothing Then

                        cz = lUow.FindObject(Of tCirkevnyZbor)(CriteriaOperator.Parse("Nazov=?", zbor))
                        If cz Is Nothing Then
                            cz = New tCirkevnyZbor(lUow)
                            cz.Nazov = zbor
                            cz.MestoCirkZborbu = miestoKonf
                        End If

                    End If
                    Dim knaz As tMelvavelOsoba = Nothing

                    ' The priest cell is split on single spaces, and its last word is always taken
                    ' as the surname.
                    If Not krKnaz Is Nothing Then
                        Dim krKnazSplit As String()
                        krKnazSplit = krKnaz.Split(" "c)

                        ' The match is by surname alone, so any stored person with that surname is
                        ' reused as the priest unchanged, and none of the following fields is set
                        ' for them.
                        knaz = lUow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Priezvisko=?", krKnazSplit(krKnazSplit.Length - 1)))

                        If knaz Is Nothing Then
                            knaz = New tMelvavelOsoba(lUow)

                            ' Two words give name and surname. With three or more, the first word
                            ' is a title, found or created in tTitul; "Mgr. Ján Novák" gives title
                            ' Mgr., name Ján and surname Novák. With four or more, words two and
                            ' three are joined without a space into the name.
                            If krKnazSplit.Length = 2 Then
                                knaz.Meno = krKnazSplit(0)
                            Else
                                Dim titul As tTitul

                                titul = lUow.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", krKnazSplit(0)))
                                If titul Is Nothing Then
                                    titul = New tTitul(lUow)
                                    titul.Titul = krKnazSplit(0)
                                    titul.TitulPopis = krKnazSplit(0)
                                Else
                                    ' ignoruj
                                End If

                                knaz.Titul = titul
                                If krKnazSplit.Length = 3 Then
                                    knaz.Meno = krKnazSplit(1)
                                Else
                                    knaz.Meno = krKnazSplit(1) + krKnazSplit(2)
                                End If

                            End If

                            knaz.Priezvisko = krKnazSplit(krKnazSplit.Length - 1)

                            ' Gender is guessed from the end of the whole cell text in upper case:
                            ' an ending of OVÁ, or of KÁ, LÁ, NÁ or HÁ, gives a woman, e.g.
                            ' Nováková ends in OVÁ; every other ending gives a man.
                            If Right(krKnaz, 3).Trim.ToUpper.Equals("OVÁ") Or Right(krKnaz, 2).Trim.ToUpper.Equals("KÁ") _
                                Or Right(krKnaz, 2).Trim.ToUpper.Equals("LÁ") Or Right(krKnaz, 2).Trim.ToUpper.Equals("NÁ") _
                                Or Right(krKnaz, 2).Trim.ToUpper.Equals("HÁ") Then
                                knaz.Pohlavie = enumPohlavie.Žena
                            Else
                                knaz.Pohlavie = enumPohlavie.Muž
                            End If

                            knaz.TypOsoby = tMelvavelOsoba.EnumKnaz.Kňaz

                            knaz.CirkZbor = cz

                        End If

                    End If

                    Dim nvKonfirmovana As tMelvavelOsoba
                    Dim adresa As tAdresa
                    Dim miestoNar As tObce

                    ' With both name and surname empty, no person is looked up or created for the
                    ' confirmation.
                    If String.IsNullOrEmpty(menoKonf) And String.IsNullOrEmpty(priezKonf) Then
                        nvKonfirmovana = Nothing
                    Else
                        ' An existing person must match name, surname, birth date and home-address
                        ' town; if any differs, a new person is created even when the same name
                        ' already exists.
                        nvKonfirmovana = lUow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia=? AND DomacaAdresa.Mesto=? ", menoKonf, priezKonf, datNar, tbMesto))

                        If nvKonfirmovana Is Nothing Then
                            nvKonfirmovana = New tMelvavelOsoba(lUow)

                            adresa = New tAdresa(lUow)

                            ' Names are cut to 20 characters and surnames to 30, so a 25-character
                            ' name is stored as its first 20 characters.
                            If menoKonf.Length > 20 Then
                                nvKonfirmovana.Meno = menoKonf.Substring(0, 20)
                            Else
                                nvKonfirmovana.Meno = menoKonf
                            End If

                            If priezKonf.Length > 30 Then
                                nvKonfirmovana.Priezvisko = priezKonf.Substring(0, 30)
                            Else
                                nvKonfirmovana.Priezvisko = priezKonf
                            End If

                            nvKonfirmovana.DatumNarodenia = datNar

                            nvKonfirmovana.CirkZbor = cz

                            nvKonfirmovana.KnazKonfirmacie = knaz

                            nvKonfirmovana.StavOsoby = EnumStavOsoby.Slobodný_á

                            ' Membership is set to False only when the register number is empty;
                            ' otherwise it keeps the value a new tMelvavelOsoba starts with.
                            If String.IsNullOrEmpty(pc) Then
                                nvKonfirmovana.ClenCirkvi = False
                            End If

                            If Not miestoNarKonf Is Nothing Then

                                miestoNar = lUow.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", miestoNarKonf))
                                If miestoNar Is Nothing Then
                                    miestoNar = New tObce(lUow)
                                    miestoNar.NazovObce = miestoNarKonf
                                End If

                            Else
                                miestoNar = Nothing
                            End If

                            nvKonfirmovana.MiestoNarodenia = miestoNar


                            ' Only the exact text muž gives a man; any other value, including an
                            ' empty cell, gives a woman.
                            If pohlavieKonf = "muž" Then
                                nvKonfirmovana.Pohlavie = enumPohlavie.Muž
                            Else
                                nvKonfirmovana.Pohlavie = enumPohlavie.Žena
                            End If

                            ' One address built from the sheet's street, postcode and town serves
                            ' as both the home and the postal address and is also added to Adresy.
                            adresa.Mesto = tbMesto
                            adresa.PSC = tbPSC
                            adresa.Ulica = tbUlica

                            nvKonfirmovana.Adresy.Add(adresa)

                            nvKonfirmovana.DomacaAdresa = adresa
                            nvKonfirmovana.PostovaAdresa = adresa

                        End If

                    End If

                    ' The first parent columns are treated as the father and the second as the
                    ' mother; both follow the same find-or-create and membership rules.
                    Dim nvOtec As tMelvavelOsoba
                    Dim adresaOtec As tAdresa
                    Dim vierovyznanieOtec As tVierovyznanie

                    If String.IsNullOrEmpty(rodic1Meno) And String.IsNullOrEmpty(rodic1Priezvisko) Then
                        nvOtec = Nothing
                    Else

                        ' Without a town, an existing parent must match name and surname and have
                        ' no birth date, so people entered with a birth date, such as confirmands,
                        ' are not reused as parents.
                        If String.IsNullOrEmpty(rodic1MiestoTB) Then

                            nvOtec = lUow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia is null", rodic1Meno, rodic1Priezvisko))

                        Else

                            ' Names and towns are compared with all spaces removed,
                            ' case-sensitively. When the parent's name, surname and town equal the
                            ' confirmand's, the lookup also requires no birth date, so the
                            ' confirmand record, which has one, is not picked as its own parent.
                            If Regex.Replace(menoKonf, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(rodic1Meno, " ", "", RegexOptions.IgnoreCase) And Regex.Replace(priezKonf, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(rodic1Priezvisko, " ", "", RegexOptions.IgnoreCase) And Regex.Replace(tbMesto, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(rodic1MiestoTB, " ", "", RegexOptions.IgnoreCase) Then
                                nvOtec = lUow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? AND DatumNarodenia is null", rodic1Meno, rodic1Priezvisko, rodic1MiestoTB))
                            Else
                                nvOtec = lUow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", rodic1Meno, rodic1Priezvisko, rodic1MiestoTB))
                            End If

                        End If

                        If nvOtec Is Nothing Then

                            nvOtec = New tMelvavelOsoba(lUow)
                            adresaOtec = New tAdresa(lUow)

                            If rodic1Meno.Length > 20 Then
                                nvOtec.Meno = rodic1Meno.Substring(0, 20)
                            Else
                                nvOtec.Meno = rodic1Meno
                            End If

                            If rodic1Priezvisko.Length > 30 Then
                                nvOtec.Priezvisko = rodic1Priezvisko.Substring(0, 30)
                            Else
                                nvOtec.Priezvisko = rodic1Priezvisko
                            End If

                            ' A newly created father is always a married man, and his only address
                            ' holds just the town from the parent place column.
                            nvOtec.Pohlavie = enumPohlavie.Muž

                            nvOtec.StavOsoby = EnumStavOsoby.Ženatý_Vydatá

                            adresaOtec.Mesto = rodic1MiestoTB
                            nvOtec.Adresy.Add(adresaOtec)

                            nvOtec.DomacaAdresa = adresaOtec
                            nvOtec.PostovaAdresa = adresaOtec

                            ' A plus sign in the parent place column marks the parent as deceased;
                            ' the sign itself is still stored as the address town.
                            If rodic1MiestoTB = "+" Then
                                nvOtec.Zosnuly = True
                            End If

                            nvOtec.ClenCirkvi = False

                            If Not rodic1Vierovyznanie Is Nothing Then

                                vierovyznanieOtec = lUow.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", rodic1Vierovyznanie))
                                If vierovyznanieOtec Is Nothing Then
                                    vierovyznanieOtec = New tVierovyznanie(lUow)
                                    vierovyznanieOtec.Nazov = rodic1Vierovyznanie
                                    vierovyznanieOtec.Popis = rodic1Vierovyznanie
                                End If

                            Else

                                vierovyznanieOtec = Nothing

                            End If

                            nvOtec.Vierovyznanie = vierovyznanieOtec

                            ' Membership is decided only when both the place and the faith cell
                            ' are present; without either, the parent stays a non-member.
                            If Not rodic1MiestoTB Is Nothing And Not rodic1Vierovyznanie Is Nothing Then

                                ' With spaces and dots removed, ev. a. v. becomes evav. A parent
                                ' whose place equals the congregation name, ignoring spaces, and
                                ' whose faith reduces to evav becomes a member of this
                                ' congregation.
                                If Regex.Replace(zbor, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(rodic1MiestoTB, " ", "", RegexOptions.IgnoreCase) And Regex.Replace(rodic1Vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                    nvOtec.ClenCirkvi = True
                                    nvOtec.CirkZbor = cz
                                Else

                                    ' For the Dolný Kubín congregation, evav parents from the
                                    ' listed places also become members of it; any other place
                                    ' gives a non-member.
                                    If zbor = "Dolný Kubín" And Regex.Replace(rodic1Vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then

                                        If rodic1MiestoTB = "Bziny" Or rodic1MiestoTB = "Oravský Podzámok" Or rodic1MiestoTB = "Dolná Lehota" _
                                            Or rodic1MiestoTB = "Horná Lehota" Or rodic1MiestoTB = "Sedliacka Dubová" _
                                            Or rodic1MiestoTB = "Chlebnice" Or rodic1MiestoTB = "Dlhá" Or rodic1MiestoTB = "Krivá" _
                                            Or rodic1MiestoTB = "Dlhá nad Oravou" Then

                                            nvOtec.ClenCirkvi = True
                                            nvOtec.CirkZbor = cz
                                            'Samostatna obec
                                        Else
                                            nvOtec.ClenCirkvi = False
                                            'dedina
                                        End If
                                    Else
                                        nvOtec.ClenCirkvi = False
                                    End If


                                End If

                            End If


                        End If

                    End If

                    ' The mother mirrors the father's handling, but a newly created mother is
                    ' always a married woman.
                    Dim nvMatka As tMelvavelOsoba
                    Dim adresaMatka As tAdresa
                    Dim vierovyznanieMatka As tVierovyznanie

                    If String.IsNullOrEmpty(rodic2Meno) And String.IsNullOrEmpty(rodic2Priezvisko) Then
                        nvMatka = Nothing
                    Else
                        If String.IsNullOrEmpty(rodic2MiestoTB) Then

                            nvMatka = lUow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia is null", rodic2Meno, rodic2Priezvisko))

                        Else
                            If Regex.Replace(menoKonf, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(rodic2Meno, " ", "", RegexOptions.IgnoreCase) And Regex.Replace(priezKonf, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(rodic2Priezvisko, " ", "", RegexOptions.IgnoreCase) And Regex.Replace(tbMesto, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(rodic2MiestoTB, " ", "", RegexOptions.IgnoreCase) Then
                                nvMatka = lUow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? AND DatumNarodenia is null", rodic2Meno, rodic2Priezvisko, rodic2MiestoTB))
                            Else
                                nvMatka = lUow.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", rodic2Meno, rodic2Priezvisko, rodic2MiestoTB))
                            End If
                        End If


                        If nvMatka Is Nothing Then

                            nvMatka = New tMelvavelOsoba(lUow)
                            adresaMatka = New tAdresa(lUow)

                            If rodic2Meno.Length > 20 Then
                                nvMatka.Meno = rodic2Meno.Substring(0, 20)
                            Else
                                nvMatka.Meno = rodic2Meno
                            End If

                            If rodic2Priezvisko.Length > 30 Then
                                nvMatka.Priezvisko = rodic2Priezvisko.Substring(0, 30)
                            Else
                                nvMatka.Priezvisko = rodic2Priezvisko
                            End If

                            nvMatka.Pohlavie = enumPohlavie.Žena

                            nvMatka.StavOsoby = EnumStavOsoby.Ženatý_Vydatá

                            adresaMatka.Mesto = rodic2MiestoTB
                            nvMatka.Adresy.Add(adresaMatka)

                            nvMatka.DomacaAdresa = adresaMatka
                            nvMatka.PostovaAdresa = adresaMatka

                            If rodic2MiestoTB = "+" Then
                                nvMatka.Zosnuly = True
                            End If

                            nvMatka.ClenCirkvi = False

                            If Not rodic2Vierovyznanie Is Nothing Then

                                vierovyznanieMatka = lUow.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", rodic2Vierovyznanie))
                                If vierovyznanieMatka Is Nothing Then
                                    vierovyznanieMatka = New tVierovyznanie(lUow)
                                    vierovyznanieMatka.Nazov = rodic2Vierovyznanie
                                    vierovyznanieMatka.Popis = rodic2Vierovyznanie
                                End If

                            Else
                                vierovyznanieMatka = Nothing
                            End If

                            nvMatka.Vierovyznanie = vierovyznanieMatka

                            If Not rodic2MiestoTB Is Nothing And Not rodic2Vierovyznanie Is Nothing Then

                                If Regex.Replace(zbor, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(rodic2MiestoTB, " ", "", RegexOptions.IgnoreCase) And Regex.Replace(rodic2Vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                    nvMatka.ClenCirkvi = True
                                    nvMatka.CirkZbor = cz
                                Else
                                    If zbor = "Dolný Kubín" And Regex.Replace(rodic2Vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then

                                        If rodic2MiestoTB = "Bziny" Or rodic2MiestoTB = "Oravský Podzámok" Or rodic2MiestoTB = "Dolná Lehota" _
                                            Or rodic2MiestoTB = "Horná Lehota" Or rodic2MiestoTB = "Sedliacka Dubová" _
                                            Or rodic2MiestoTB = "Chlebnice" Or rodic2MiestoTB = "Dlhá" Or rodic2MiestoTB = "Krivá" _
                                            Or rodic2MiestoTB = "Dlhá nad Oravou" Then

                                            nvMatka.ClenCirkvi = True
                                            nvMatka.CirkZbor = cz
                                            'Samostatna obec
                                        Else
                                            nvMatka.ClenCirkvi = False
                                            'dedina
                                        End If

                                    Else
                                        nvMatka.ClenCirkvi = False
                                    End If

                                End If

                            End If


                        End If

                    End If

                    ' The parents are linked both to the confirmed person and to the confirmation
                    ' record, so the record keeps them even when the person was found rather than
                    ' created.
                    nvKonfirmovana.Otec = nvOtec
                    nvKonfirmovana.Matka = nvMatka

                    nvKonfKazualia.Osoba = nvKonfirmovana
                    nvKonfKazualia.Otec = nvOtec
                    nvKonfKazualia.Matka = nvMatka
                    nvKonfKazualia.CirkZbor = cz
                    nvKonfKazualia.Knaz = knaz

                    ' The record is committed first, then ZapisPriNovom runs on the stored record,
                    ' and a second commit saves whatever it changes.
                    nvKonfKazualia.Save()
                    lUow.CommitChanges()

                    nvKonfKazualia.ZapisPriNovom()
                    lUow.CommitChanges()

                    ' Locals declared without an initializer inside a VB loop keep their value
                    ' from the previous pass; clearing them keeps one row's objects out of the
                    ' next row.
                    knaz = Nothing
                    cz = Nothing
                    nvKonfirmovana = Nothing
                    nvOtec = Nothing
                    nvMatka = Nothing
                    adresaMatka = Nothing
                    adresaOtec = Nothing
                    adresa = Nothing
                    vierovyznanieMatka = Nothing
                    vierovyznanieOtec = Nothing
                    miesto1 = Nothing
                    miestoNar = Nothing
                    nvKonfKazualia = Nothing

                Next

                Subory.StrToFile(Retazce.StringToByteArray(fsb.ToString), "LogXlsNeimportovaneKonfirmacie.txt")

                ' CleanUp is reached when the loop runs out or stops at a missing date; an
                ' exception from a date parse or a lookup leaves the method before this point.
                CleanUp()

            End If

        End Sub

#End Region

    End Class

End Namespace

' Imports wedding records from an Excel worksheet into the XPO data store, one spreadsheet row per
' wedding, as part of the ImportEcmzXls import form. ImportXlsMelvavelSobas first asks for
' confirmation and lets SetSheet open the workbook. It then reads row limits and column positions
' from the XML configuration in xDoc and walks the rows until it meets a blank wedding date. For
' each row not already stored, it finds or creates the parish, officiant, groom, bride, their
' parents and two witnesses in one unit of work, links them, and commits. Finally it re-reads the
' stored wedding to fill in its nested details.
Imports System.Text.RegularExpressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel

Namespace EcoSun.Win.Melvavel
Partial Class ImportEcmzXls
    Inherits ImportXlsDX

#Region "Sobase"
    ''' <summary>
    ''' Runs the whole import for the file chosen in openFileDialog. Changes are committed row by
    ''' row. If a later row throws, for example on a date Date.Parse cannot read or a non-numeric PC
    ''' cell, the rows committed before it stay stored and the rest of the sheet is not processed.
    ''' </summary>
    Private Sub ImportXlsMelvavelSobas(ByVal openFileDialog As OpenFileDialog)
        ' Info.Yn shows the question together with the file name; when the user declines, nothing
        ' is read and nothing is written.
        If Info.Yn(New String() {"Importovať Sobase zo súboru:", openFileDialog.FileName}) Then
            Dim oNode As String
            Dim nStlpceNode As String
            Dim nMaxPocetZaznamov, nPrvyRiadokDat As Integer
            ' The c-prefixed variables hold column references read once from the configuration,
            ' one per spreadsheet field. Inside the loop each one is passed together with a row
            ' number to GetCellValue.
            Dim cZbor, cRok, cPC, cDatSobas As String
            Dim cZ_Priez, cZ_Meno, cZ_Rodic1meno, cZ_Rodic1priezvisko As String
            Dim cZ_Rodic1stav, cZ_Rodic1vierovyznanie, cZ_Rodic1miestoTB As String
            Dim cZ_Rodic2meno, cZ_Rodic2priezvisko As String
            Dim cZ_Rodic2stav, cZ_Rodic2vierovyznanie, cZ_Rodic2miestoTB As String
            Dim cZ_DatNar, cZ_MiestoNar, cZ_Stav, cZ_Ulica, cZ_Psc, cZ_Mesto As String
            Dim cN_Priez, cN_Meno, cN_Rodic1meno, cN_Rodic1priezvisko As String
            Dim cN_Rodic1stav, cN_Rodic1vierovyznanie, cN_Rodic1miestoTB As String
            Dim cN_Rodic2meno, cN_Rodic2priezvisko As String
            Dim cN_Rodic2stav, cN_Rodic2vierovyznanie, cN_Rodic2miestoTB As String
            Dim cN_DatNar, cN_MiestoNar, cN_Stav, cN_Ulica, cN_Psc, cN_Mesto As String
            Dim cSv1Meno, cSv1Priezvisko, cSv1Vierovyznanie, cSv1MiestoTB As String
            Dim cSv2Meno, cSv2Priezvisko, cSv2Vierovyznanie, cSv2MiestoTB As String
            Dim cOhlasky As String
            Dim cKnaz As String
            Dim cPoznamky As String

            ' The x-prefixed variables hold the current row's cell text for the matching c column
            ' and are overwritten on every row. xDatSobas is reused three times in each row: first
            ' for the wedding date, then for the groom's birth date text, then for the bride's.
            Dim xZbor, xRok, xPC As String
            ' dDatumNarodenia holds the parsed wedding date of the current row, not a birth date;
            ' near the end of the loop it is written to Sobas.DatumSobasu.
            Dim dDatumNarodenia As Date
            Dim xDatSobas As String
            Dim xZ_Priez, xZ_Meno, xZ_Rodic1meno, xZ_Rodic1priezvisko As String
            Dim xZ_Rodic1stav, xZ_Rodic1vierovyznanie, xZ_Rodic1miestoTB As String
            Dim xZ_Rodic2meno, xZ_Rodic2priezvisko As String
            Dim xZ_Rodic2stav, xZ_Rodic2vierovyznanie, xZ_Rodic2miestoTB As String
            Dim xZ_MiestoNar, xZ_Stav, xZ_Ulica, xZ_Psc, xZ_Mesto As String
            Dim xN_Priez, xN_Meno, xN_Rodic1meno, xN_Rodic1priezvisko As String
            Dim xN_Rodic1stav, xN_Rodic1vierovyznanie, xN_Rodic1miestoTB As String
            Dim xN_Rodic2meno, xN_Rodic2priezvisko As String
            Dim xN_Rodic2stav, xN_Rodic2vierovyznanie, xN_Rodic2miestoTB As String
            Dim xN_MiestoNar, xN_Stav, xN_Ulica, xN_Psc, xN_Mesto As String
            Dim xSv1Meno, xSv1Priezvisko, xSv1Vierovyznanie, xSv1MiestoTB As String
            Dim xSv2Meno, xSv2Priezvisko, xSv2Vierovyznanie, xSv2MiestoTB As String
            Dim xOhlasky As String
            Dim xKnaz As String
            Dim xPoznamky As String

            ' Per-row entity references. Each one is either found by a query in nUoW, created new
            ' in nUoW, or set to Nothing when the row has no data for it. All of them live in the
            ' same unit of work, so a single CommitChanges stores the whole row together.
            Dim eObec As tObce
            Dim eCbor As tCirkevnyZbor
            Dim eKnaz As tMelvavelOsoba
            Dim eZenich As tMelvavelOsoba
            Dim aAdresaZenicha As tAdresa
            Dim obecNarodeniaZenicha As tObce
            Dim eOtecZenicha As tMelvavelOsoba
            Dim aAdresaOtcaZenicha As tAdresa
            Dim eVierovyznanieOtcaZenicha As tVierovyznanie
            Dim eMatkaZenicha As tMelvavelOsoba
            Dim aAdresaMatkyZenicha As tAdresa
            Dim eVierovyznanieMatkyZenicha As tVierovyznanie
            Dim eNevesta As tMelvavelOsoba
            Dim aAdresaNevesty As tAdresa
            Dim obecNarodeniaNevesty As tObce
            Dim eOtecNevesty As tMelvavelOsoba
            Dim aAdresaOtcaNevesty As tAdresa
            Dim eVierovyznanieOtcaNevesty As tVierovyznanie
            Dim eMatkaNevesty As tMelvavelOsoba
            Dim aAdresaMatkyNevesty As tAdresa
            Dim eVierovyznanieMatkyNevesty As tVierovyznanie
            Dim eSvedok1 As tMelvavelOsoba
            Dim aAdresaSvedka1 As tAdresa
            Dim eVierovyznanieSvedka1 As tVierovyznanie
            Dim eSvedok2 As tMelvavelOsoba
            Dim aAdresaSvedka2 As tAdresa
            Dim eVierovyznanieSvedka2 As tVierovyznanie
            Dim aSobas As tMelvavelSobase

            ' Configuration path prefix. GetNodeValue combines it with a key, so the column for
            ' "Zbor" is read from the Stlpce node under this path.
            oNode = "ImportXLS/Sobas/"
            nStlpceNode = String.Format("{0}Stlpce/", oNode)

            ' SetSheet opens the chosen workbook and selects the sheet configured under oNode.
            ' When it returns False the method ends before any configuration is read or any data
            ' is touched.
            If Not SetSheet(openFileDialog, oNode) Then Return

            ' MaxPocetZaznamov limits how many rows are scanned and PrvyRiadokDat gives the first
            ' data row. CInt throws if either configuration value is not numeric text.
            nMaxPocetZaznamov = CInt(GetNodeValue(xDoc, oNode, "MaxPocetZaznamov"))
            nPrvyRiadokDat = CInt(GetNodeValue(xDoc, oNode, "PrvyRiadokDat"))

            ' Every column setting is read once here, before the loop. The mapping therefore stays
            ' fixed for the whole run, and each field's cell in every row comes from the same
            ' column.
            cZbor = GetNodeValue(xDoc, nStlpceNode, "Zbor")
            cRok = GetNodeValue(xDoc, nStlpceNode, "Rok")
            cPC = GetNodeValue(xDoc, nStlpceNode, "PC")
            cDatSobas = GetNodeValue(xDoc, nStlpceNode, "DatSobasa")
            cZ_Priez = GetNodeValue(xDoc, nStlpceNode, "ZenichPriez")
            cZ_Meno = GetNodeValue(xDoc, nStlpceNode, "ZenichMeno")
            cZ_Rodic1meno = GetNodeValue(xDoc, nStlpceNode, "ZenichRodic1meno")
            cZ_Rodic1priezvisko = GetNodeValue(xDoc, nStlpceNode, "ZenichRodic1priezvisko")
            cZ_Rodic1stav = GetNodeValue(xDoc, nStlpceNode, "ZenichRodic1stav")
            cZ_Rodic1vierovyznanie = GetNodeValue(xDoc, nStlpceNode, "ZenichRodic1vierovyznanie")
            cZ_Rodic1miestoTB = GetNodeValue(xDoc, nStlpceNode, "ZenichRodic1miestoTB")
            cZ_Rodic2meno = GetNodeValue(xDoc, nStlpceNode, "ZenichRodic2meno")
            cZ_Rodic2priezvisko = GetNodeValue(xDoc, nStlpceNode, "ZenichRodic2priezvisko")
            cZ_Rodic2stav = GetNodeValue(xDoc, nStlpceNode, "ZenichRodic2stav")
            cZ_Rodic2vierovyznanie = GetNodeValue(xDoc, nStlpceNode, "ZenichRodic2vierovyznanie")
            cZ_Rodic2miestoTB = GetNodeValue(xDoc, nStlpceNode, "ZenichRodic2miestoTB")
            cZ_DatNar = GetNodeValue(xDoc, nStlpceNode, "ZenichDatNar")
            cZ_MiestoNar = GetNodeValue(xDoc, nStlpceNode, "ZenichMiestoNar")
            cZ_Stav = GetNodeValue(xDoc, nStlpceNode, "ZenichStav")
            cZ_Ulica = GetNodeValue(xDoc, nStlpceNode, "ZenichUlica")
            cZ_Psc = GetNodeValue(xDoc, nStlpceNode, "ZenichPsc")
            cZ_Mesto = GetNodeValue(xDoc, nStlpceNode, "ZenichMesto")
            cN_Priez = GetNodeValue(xDoc, nStlpceNode, "NevestaPriez")
            cN_Meno = GetNodeValue(xDoc, nStlpceNode, "NevestaMeno")
            cN_Rodic1meno = GetNodeValue(xDoc, nStlpceNode, "NevestaRodic1meno")
            cN_Rodic1priezvisko = GetNodeValue(xDoc, nStlpceNode, "NevestaRodic1priezvisko")
            cN_Rodic1stav = GetNodeValue(xDoc, nStlpceNode, "NevestaRodic1stav")
            cN_Rodic1vierovyznanie = GetNodeValue(xDoc, nStlpceNode, "NevestaRodic1vierovyznanie")
            cN_Rodic1miestoTB = GetNodeValue(xDoc, nStlpceNode, "NevestaRodic1miestoTB")
            cN_Rodic2meno = GetNodeValue(xDoc, nStlpceNode, "NevestaRodic2meno")
            cN_Rodic2priezvisko = GetNodeValue(xDoc, nStlpceNode, "NevestaRodic2priezvisko")
            cN_Rodic2stav = GetNodeValue(xDoc, nStlpceNode, "NevestaRodic2stav")
            cN_Rodic2vierovyznanie = GetNodeValue(xDoc, nStlpceNode, "NevestaRodic2vierovyznanie")
            cN_Rodic2miestoTB = GetNodeValue(xDoc, nStlpceNode, "NevestaRodic2miestoTB")
            cN_DatNar = GetNodeValue(xDoc, nStlpceNode, "NevestaDatNar")
            cN_MiestoNar = GetNodeValue(xDoc, nStlpceNode, "NevestaMiestoNar")
            cN_Stav = GetNodeValue(xDoc, nStlpceNode, "NevestaStav")
            cN_Ulica = GetNodeValue(xDoc, nStlpceNode, "NevestaUlica")
            cN_Psc = GetNodeValue(xDoc, nStlpceNode, "NevestaPsc")
            cN_Mesto = GetNodeValue(xDoc, nStlpceNode, "NevestaMesto")
            cSv1Meno = GetNodeValue(xDoc, nStlpceNode, "Svedok1meno")
            cSv1Priezvisko = GetNodeValue(xDoc, nStlpceNode, "Svedok1priezvisko")
            cSv1Vierovyznanie = GetNodeValue(xDoc, nStlpceNode, "Svedok1vierovyznanie")
            cSv1MiestoTB = GetNodeValue(xDoc, nStlpceNode, "Svedok1miestoTB")
            cSv2Meno = GetNodeValue(xDoc, nStlpceNode, "Svedok2meno")
            cSv2Priezvisko = GetNodeValue(xDoc, nStlpceNode, "Svedok2priezvisko")
            cSv2Vierovyznanie = GetNodeValue(xDoc, nStlpceNode, "Svedok2vierovyznanie")
            cSv2MiestoTB = GetNodeValue(xDoc, nStlpceNode, "Svedok2miestoTB")
            cOhlasky = GetNodeValue(xDoc, nStlpceNode, "Ohlasky")
            cKnaz = GetNodeValue(xDoc, nStlpceNode, "Knaz")
            cPoznamky = GetNodeValue(xDoc, nStlpceNode, "Poznamky")

            ' The RichTextBox is never shown. It serves only as a converter: each row's plain
            ' notes text is loaded into it, and its Rtf form is later stored in Poznamka.
            Dim poznamky As New RichTextBox
            ' One unit of work spans the whole import, so objects created and committed in earlier
            ' rows can be found by later rows. For example, a parish created by name in row 5 is
            ' found, not created again, in row 6.
            Dim nUoW As New UnitOfWorkEcoSun(oAplikaciaData)
            nUoW.WriteLog = False
            ' lNoImport collects text for the log file written after the loop. The file is written
            ' even when the builder is still empty.
            Dim lNoImport As New System.Text.StringBuilder

            ' The splash progress range is sized by nMaxPocetZaznamov, so the row number passed to
            ' SplashUpdate moves the progress bar.
            AplikaciaWin.SplashInit(nMaxPocetZaznamov, "Import dát z Excelu", "Sobas", "", True, False)
            ' Scans exactly nMaxPocetZaznamov rows starting at the first data row. With
            ' PrvyRiadokDat 3 and MaxPocetZaznamov 100, the loop visits rows 3 through 102.
            For row As Integer = nPrvyRiadokDat To nMaxPocetZaznamov + (nPrvyRiadokDat - 1)

                xZbor = GetCellValue(sheet, row, cZbor)
                xRok = GetCellValue(sheet, row, cRok)
                xPC = GetCellValue(sheet, row, cPC)
                xDatSobas = GetCellValue(sheet, row, cDatSobas)

                ' A blank wedding date marks the end of the data. The loop stops at the first such
                ' row, even if rows below it contain data.
                If String.IsNullOrEmpty(xDatSobas) Then Exit For

                ' Parsed with the Slovak culture, so day.month.year text such as "12.05.1990"
                ' reads as 12 May 1990. Text that cannot be parsed throws, and the import stops at
                ' this row.
                dDatumNarodenia = Date.Parse(xDatSobas, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                xZ_Priez = GetCellValue(sheet, row, cZ_Priez)
                xZ_Meno = GetCellValue(sheet, row, cZ_Meno)
                xZ_Rodic1meno = GetCellValue(sheet, row, cZ_Rodic1meno)
                xZ_Rodic1priezvisko = GetCellValue(sheet, row, cZ_Rodic1priezvisko)
                xZ_Rodic1stav = GetCellValue(sheet, row, cZ_Rodic1stav)
                xZ_Rodic1vierovyznanie = GetCellValue(sheet, row, cZ_Rodic1vierovyznanie)
                xZ_Rodic1miestoTB = GetCellValue(sheet, row, cZ_Rodic1miestoTB)
                xZ_Rodic2meno = GetCellValue(sheet, row, cZ_Rodic2meno)
                xZ_Rodic2priezvisko = GetCellValue(sheet, row, cZ_Rodic2priezvisko)
                xZ_Rodic2vierovyznanie = GetCellValue(sheet, row, cZ_Rodic2vierovyznanie)
                xZ_Rodic2miestoTB = GetCellValue(sheet, row, cZ_Rodic2miestoTB)
                xZ_Rodic2stav = GetCellValue(sheet, row, cZ_Rodic2stav)
                ' xDatSobas is reused here for the groom's birth date text; the wedding date was
                ' already parsed into dDatumNarodenia above, so nothing is lost.
                xDatSobas = GetCellValue(sheet, row, cZ_DatNar)
                ' The groom's birth date is parsed the same way and is needed for every row,
                ' because the duplicate check and the groom lookup both compare on it.
                Dim dZ_DatNar As Date = Date.Parse(xDatSobas, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                xZ_MiestoNar = GetCellValue(sheet, row, cZ_MiestoNar)
                xZ_Stav = GetCellValue(sheet, row, cZ_Stav)
                xZ_Ulica = GetCellValue(sheet, row, cZ_Ulica)
                xZ_Psc = GetCellValue(sheet, row, cZ_Psc)
                xZ_Mesto = GetCellValue(sheet, row, cZ_Mesto)
                xN_Priez = GetCellValue(sheet, row, cN_Priez)
                xN_Meno = GetCellValue(sheet, row, cN_Meno)
                xN_Rodic1meno = GetCellValue(sheet, row, cN_Rodic1meno)
                xN_Rodic1priezvisko = GetCellValue(sheet, row, cN_Rodic1priezvisko)
                xN_Rodic1stav = GetCellValue(sheet, row, cN_Rodic1stav)
                xN_Rodic1vierovyznanie = GetCellValue(sheet, row, cN_Rodic1vierovyznanie)
                xN_Rodic1miestoTB = GetCellValue(sheet, row, cN_Rodic1miestoTB)
                xN_Rodic2meno = GetCellValue(sheet, row, cN_Rodic2meno)
                xN_Rodic2priezvisko = GetCellValue(sheet, row, cN_Rodic2priezvisko)
                xN_Rodic2vierovyznanie = GetCellValue(sheet, row, cN_Rodic2vierovyznanie)
                xN_Rodic2miestoTB = GetCellValue(sheet, row, cN_Rodic2miestoTB)
                xN_Rodic2stav = GetCellValue(sheet, row, cN_Rodic2stav)
                ' Same reuse of xDatSobas for the bride's birth date, which the duplicate check
                ' and the bride lookup also require.
                xDatSobas = GetCellValue(sheet, row, cN_DatNar)
                Dim dN_DatNar As Date = Date.Parse(xDatSobas, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                xN_MiestoNar = GetCellValue(sheet, row, cN_MiestoNar)
                xN_Stav = GetCellValue(sheet, row, cN_Stav)
                xN_Ulica = GetCellValue(sheet, row, cN_Ulica)
                xN_Psc = GetCellValue(sheet, row, cN_Psc)
                xN_Mesto = GetCellValue(sheet, row, cN_Mesto)
                xSv1Meno = GetCellValue(sheet, row, cSv1Meno)
                xSv1Priezvisko = GetCellValue(sheet, row, cSv1Priezvisko)
                xSv1Vierovyznanie = GetCellValue(sheet, row, cSv1Vierovyznanie)
                xSv1MiestoTB = GetCellValue(sheet, row, cSv1MiestoTB)
                xSv2Meno = GetCellValue(sheet, row, cSv2Meno)
                xSv2Priezvisko = GetCellValue(sheet, row, cSv2Priezvisko)
                xSv2Vierovyznanie = GetCellValue(sheet, row, cSv2Vierovyznanie)
                xSv2MiestoTB = GetCellValue(sheet, row, cSv2MiestoTB)
                xOhlasky = GetCellValue(sheet, row, cOhlasky)
                xKnaz = GetCellValue(sheet, row, cKnaz)
                xPoznamky = GetCellValue(sheet, row, cPoznamky)

                'vyhladaj Sobas
                Dim aMelvavelSobase As tMelvavelSobase = nUoW.FindObject(Of tMelvavelSobase) _
                    (CriteriaOperator.Parse("Zenich.Priezvisko=? AND Zenich.Meno=? AND Zenich.DatumNarodenia=? AND Nevesta.RodnePriezvisko=? AND Nevesta.Meno=? AND Nevesta.DatumNarodenia=?", _
                                           xZ_Priez, xZ_Meno, dZ_DatNar, xN_Priez, xN_Meno, dN_DatNar))
                ' A stored wedding that matches the groom's surname, first name and birth date,
                ' and the bride's maiden surname, first name and birth date, means the row was
                ' already imported. Continue skips it before any object is created, so running the
                ' import again on the same file adds only rows not yet stored.
                If aMelvavelSobase IsNot Nothing Then
                    Continue For
                End If
                ' Moves the splash progress to the current row number so the user can follow the
                ' scan.
                AplikaciaWin.SplashUpdate(String.Format(CStr(2314) _
                                                        , "Zenich : {0} {1} - Nevesta : {2} {3}", xZ_Meno, xZ_Priez, xN_Meno, xN_Priez), "", row, False)

                ' The wedding object is created only after the duplicate check, so skipped rows
                ' leave nothing new in nUoW.
                aSobas = New tMelvavelSobase(nUoW)

                ' Setting Text loads the notes as plain text; reading Rtf later returns the same
                ' content encoded as RTF.
                poznamky.Text = xPoznamky 'rich text

                'cir zbor a mesto cirkevneho zboru
                If xZbor Is Nothing Then
                    ' The parish cell is treated as a municipality name: it is looked up by
                    ' NazovObce and created when missing. Only Nothing skips this; an empty string
                    ' still goes through the lookup.
                    eObec = Nothing
                Else
                    eObec = nUoW.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", xZbor))
                    If eObec Is Nothing Then
                        eObec = New tObce(nUoW)
                        eObec.NazovObce = xZbor
                    End If
                End If
                If xZbor Is Nothing Then
                    eCbor = Nothing
                Else
                    ' The parish is found by the same xZbor text. A newly created parish gets
                    ' eObec as its town, while an existing parish keeps whatever town it already
                    ' has.
                    eCbor = nUoW.FindObject(Of tCirkevnyZbor)(CriteriaOperator.Parse("Nazov=?", xZbor))
                    If eCbor Is Nothing Then
                        eCbor = New tCirkevnyZbor(nUoW)
                        eCbor.Nazov = xZbor
                        eCbor.MestoCirkZborbu = eObec
                    End If
                End If
                ' The wedding is linked to the parish here and again just before saving, so both
                ' assignments use the same eCbor.
                aSobas.CirkZbor = eCbor

                'priprav knaza
                If xKnaz Is Nothing Then
                    eKnaz = Nothing
                Else
                    ' The officiant cell is split on single spaces and the last token is taken as
                    ' the surname. Two spaces in a row produce an empty token, which shifts the
                    ' positions used below.
                    Dim riadok() As String = xKnaz.Split(" "c)

                    ' An existing officiant is matched by surname alone, so any stored person with
                    ' that surname is reused as is, and none of its properties are changed.
                    eKnaz = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Priezvisko=?", riadok(riadok.Length - 1)))
                    If eKnaz Is Nothing Then
                        eKnaz = New tMelvavelOsoba(nUoW)
                        ' The token count decides the layout. With two tokens the cell is first
                        ' name and surname; otherwise the first token is a title. With three
                        ' tokens the second is the first name. With four, such as "T A B S", the
                        ' first name becomes "AB", because tokens 1 and 2 are joined without a
                        ' space.
                        If riadok.Length = 2 Then
                            eKnaz.Meno = riadok(0)
                        Else
                            ' Titles are shared records. Each is looked up by its text and, when
                            ' missing, created with its description set to the same text.
                            Dim eTitul As tTitul = nUoW.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", riadok(0)))
                            If eTitul Is Nothing Then
                                eTitul = New tTitul(nUoW)
                                eTitul.Titul = riadok(0)
                                eTitul.TitulPopis = riadok(0)
                            Else
                            End If
                            eKnaz.Titul = eTitul
                            If riadok.Length = 3 Then
                                eKnaz.Meno = riadok(1)
                            Else
                                eKnaz.Meno = riadok(1) & riadok(2)
                            End If
                        End If
                        eKnaz.Priezvisko = riadok(riadok.Length - 1)
                        ' Gender is taken from the ending of the whole officiant text. If the last
                        ' three characters upper-cased give "OVÁ", or the last two give "KÁ",
                        ' "LÁ", "NÁ" or "HÁ", the person is recorded as a woman; otherwise as a
                        ' man. For example, a cell ending in "ová" yields "OVÁ" and therefore
                        ' Žena.
                        If Microsoft.VisualBasic.Right(xKnaz, 3).Trim.ToUpper.Equals("OVÁ") Or _
                        Microsoft.VisualBasic.Right(xKnaz, 2).Trim.ToUpper.Equals("KÁ") Or _
                        Microsoft.VisualBasic.Right(xKnaz, 2).Trim.ToUpper.Equals("LÁ") Or _
                        Microsoft.VisualBasic.Right(xKnaz, 2).Trim.ToUpper.Equals("NÁ") Or _
                        Microsoft.VisualBasic.Right(xKnaz, 2).Trim.ToUpper.Equals("HÁ") Then
                            eKnaz.Pohlavie = Data.enumPohlavie.Žena
                        Else
                            eKnaz.Pohlavie = Data.enumPohlavie.muž
                        End If
                        ' Type and parish are set only on an officiant created here; a found
                        ' officiant keeps its stored type and parish.
                        eKnaz.TypOsoby = Data.Melvavel.tMelvavelOsoba.EnumKnaz.Kňaz
                        eKnaz.CirkZbor = eCbor
                    End If
                End If

                'priprav zenicha
                If String.IsNullOrEmpty(xZ_Meno) And String.IsNullOrEmpty(xZ_Priez) Then
                    eZenich = Nothing
                Else
                    ' The groom is matched on first name, surname and birth date, so namesakes
                    ' with different birth dates stay separate persons. The block is skipped only
                    ' when both name cells are empty.
                    eZenich = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia=? ", xZ_Meno, xZ_Priez, dZ_DatNar))
                    If eZenich Is Nothing Then
                        eZenich = New tMelvavelOsoba(nUoW)
                        aAdresaZenicha = New tAdresa(nUoW)
                        ' Each new person receives a fresh Guid as Oid before any other property
                        ' is set, and every person created below does the same.
                        eZenich.Oid = Guid.NewGuid
                        eZenich.Pohlavie = Data.enumPohlavie.muž

                        ' The first name is cut to 20 characters and the surname to 30 before
                        ' storing. For example, a 25-character first name keeps only its first 20.
                        ' The lookup above used the full text, so an over-long name does not match
                        ' this stored record on a later run.
                        If xZ_Meno.Length > 20 Then
                            eZenich.Meno = xZ_Meno.Substring(0, 20)
                        Else
                            eZenich.Meno = xZ_Meno
                        End If
                        If xZ_Priez.Length > 30 Then
                            eZenich.Priezvisko = xZ_Priez.Substring(0, 30)
                        Else
                            eZenich.Priezvisko = xZ_Priez
                        End If

                        eZenich.DatumNarodenia = dZ_DatNar

                        ' A new groom is tied to the row's parish and has the officiant recorded
                        ' as KnazKrstu; a found groom keeps his stored values.
                        eZenich.CirkZbor = eCbor
                        eZenich.KnazKrstu = eKnaz

                        ' An empty PC cell marks the groom as not a member. When PC has a value,
                        ' ClenCirkvi keeps whatever value the new object started with.
                        If String.IsNullOrEmpty(xPC) Then
                            eZenich.ClenCirkvi = False
                        Else
                        End If

                        'miesto narodenia zenicha
                        If xZ_MiestoNar Is Nothing Then
                            obecNarodeniaZenicha = Nothing
                        Else
                            ' The birthplace is a shared municipality record: it is looked up by
                            ' name and created when missing, the same way as the parish town.
                            obecNarodeniaZenicha = nUoW.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", xZ_MiestoNar))
                            If obecNarodeniaZenicha Is Nothing Then
                                obecNarodeniaZenicha = New tObce(nUoW)
                                obecNarodeniaZenicha.NazovObce = xZ_MiestoNar
                            End If
                        End If
                        eZenich.MiestoNarodenia = obecNarodeniaZenicha

                        ' One address object serves as both home and postal address and is also
                        ' added to the person's Adresy collection.
                        aAdresaZenicha.Mesto = xZ_Mesto
                        aAdresaZenicha.PSC = xZ_Psc
                        aAdresaZenicha.Ulica = xZ_Ulica
                        eZenich.Adresy.Add(aAdresaZenicha)
                        eZenich.DomacaAdresa = aAdresaZenicha
                        eZenich.PostovaAdresa = aAdresaZenicha
                        ' The marital status text is mapped to codes 0 to 3 using masculine forms.
                        ' The spelling must match exactly, case and accents included. Any other
                        ' text, including Nothing, leaves StavOsoby unchanged.
                        Select Case xZ_Stav
                            Case "slobodný"
                                eZenich.StavOsoby = 0
                            Case "ženatý"
                                eZenich.StavOsoby = 1
                            Case "rozvedený"
                                eZenich.StavOsoby = 2
                            Case "vdovec"
                                eZenich.StavOsoby = 3
                        End Select
                    End If
                End If

                'otec zenicha
                If String.IsNullOrEmpty(xZ_Rodic1meno) And String.IsNullOrEmpty(xZ_Rodic1priezvisko) Then
                    eOtecZenicha = Nothing
                Else
                    If String.IsNullOrEmpty(xZ_Rodic1miestoTB) Then
                        ' When there is no place cell, the groom's father is matched only among
                        ' persons with no birth date. Parents are created without one, and the
                        ' groom always has one, so this lookup cannot return the groom himself.
                        eOtecZenicha = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia is null", xZ_Rodic1meno, xZ_Rodic1priezvisko))
                    Else
                        ' Names and towns are compared with all spaces removed. If the father's
                        ' name, surname and place equal the groom's own name, surname and home
                        ' town, a plain match would return the groom. Requiring a null birth date
                        ' excludes him. Example: groom "A B" from town T with father "A B" from T
                        ' gets only a person without a birth date.
                        If (Regex.Replace(xZ_Meno, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xZ_Rodic1meno, " ", "", RegexOptions.IgnoreCase)) _
                            And (Regex.Replace(xZ_Priez, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xZ_Rodic1priezvisko, " ", "", RegexOptions.IgnoreCase)) _
                            And (Regex.Replace(xZ_Mesto, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xZ_Rodic1miestoTB, " ", "", RegexOptions.IgnoreCase)) Then
                            eOtecZenicha = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? AND DatumNarodenia is null", xZ_Rodic1meno, xZ_Rodic1priezvisko, xZ_Rodic1miestoTB))
                        Else
                            ' Otherwise the father is matched by name, surname and the town of his
                            ' home address.
                            eOtecZenicha = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", xZ_Rodic1meno, xZ_Rodic1priezvisko, xZ_Rodic1miestoTB))
                        End If
                    End If
                    If eOtecZenicha Is Nothing Then
                        eOtecZenicha = New tMelvavelOsoba(nUoW)
                        aAdresaOtcaZenicha = New tAdresa(nUoW)
                        eOtecZenicha.Oid = Guid.NewGuid
                        ' The same 20 and 30 character limits apply to the father's name and
                        ' surname.
                        If xZ_Rodic1meno.Length > 20 Then
                            eOtecZenicha.Meno = xZ_Rodic1meno.Substring(0, 20)
                        Else
                            eOtecZenicha.Meno = xZ_Rodic1meno
                        End If
                        If xZ_Rodic1priezvisko.Length > 30 Then
                            eOtecZenicha.Priezvisko = xZ_Rodic1priezvisko.Substring(0, 30)
                        Else
                            eOtecZenicha.Priezvisko = xZ_Rodic1priezvisko
                        End If

                        eOtecZenicha.Pohlavie = Data.enumPohlavie.muž
                        ' The father's place cell becomes the town of his address. A "+" in that
                        ' cell is stored as the town and also marks him as deceased.
                        aAdresaOtcaZenicha.Mesto = xZ_Rodic1miestoTB
                        eOtecZenicha.Adresy.Add(aAdresaOtcaZenicha)
                        eOtecZenicha.DomacaAdresa = aAdresaOtcaZenicha
                        eOtecZenicha.PostovaAdresa = aAdresaOtcaZenicha

                        ' Membership starts as False and changes only when the rule below matches.
                        eOtecZenicha.ClenCirkvi = False
                        If xZ_Rodic1miestoTB = "+" Then
                            eOtecZenicha.Zosnuly = True
                        Else
                        End If
                        ' The confession is a shared record: it is looked up by name and, when
                        ' missing, created with name and description both set to the cell text.
                        If xZ_Rodic1vierovyznanie Is Nothing Then
                            eVierovyznanieOtcaZenicha = Nothing
                        Else
                            eVierovyznanieOtcaZenicha = nUoW.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", xZ_Rodic1vierovyznanie))
                            If eVierovyznanieOtcaZenicha Is Nothing Then
                                eVierovyznanieOtcaZenicha = New tVierovyznanie(nUoW)
                                eVierovyznanieOtcaZenicha.Nazov = xZ_Rodic1vierovyznanie
                                eVierovyznanieOtcaZenicha.Popis = xZ_Rodic1vierovyznanie
                            End If
                        End If
                        eOtecZenicha.Vierovyznanie = eVierovyznanieOtcaZenicha
                        ' The membership rule applies only when both the place and the confession
                        ' cells are present. The parish name and the place are compared with
                        ' spaces removed. The confession has its dots, then its spaces, removed,
                        ' so "ev. a. v." becomes "evav" before it is compared with the fixed
                        ' token. A match makes the person a member of eCbor.
                        If (xZ_Rodic1miestoTB IsNot Nothing) And (xZ_Rodic1vierovyznanie IsNot Nothing) Then
                            If Regex.Replace(xZbor, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xZ_Rodic1miestoTB, " ", "", RegexOptions.IgnoreCase) _
                                And Regex.Replace(xZ_Rodic1vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                eOtecZenicha.ClenCirkvi = True
                                eOtecZenicha.CirkZbor = eCbor
                            ElseIf xZbor = "Dolný Kubín" And Regex.Replace(xZ_Rodic1vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                If xZ_Rodic1miestoTB = "Bziny" Or _
                                        xZ_Rodic1miestoTB = "Oravský Podzámok" Or _
                                        xZ_Rodic1miestoTB = "Dolná Lehota" Or _
                                        xZ_Rodic1miestoTB = "Horná Lehota" Or _
                                        xZ_Rodic1miestoTB = "Sedliacka Dubová" Or _
                                        xZ_Rodic1miestoTB = "Chlebnice" Or _
                                        xZ_Rodic1miestoTB = "Dlhá" Or _
                                        xZ_Rodic1miestoTB = "Krivá" Or _
                                        xZ_Rodic1miestoTB = "Dlhá nad Oravou" Then
                                    eOtecZenicha.ClenCirkvi = True
                                    eOtecZenicha.CirkZbor = eCbor
                                Else
                                    eOtecZenicha.ClenCirkvi = False
                                End If
                            Else
                                eOtecZenicha.ClenCirkvi = False
                            End If
                        Else
                        End If

                        ' The father's status uses the masculine forms, codes 0 to 3. A "+" gives
                        ' code 4 and also marks him as deceased.
                        Select Case xZ_Rodic1stav
                            Case "slobodný"
                                eOtecZenicha.StavOsoby = 0
                            Case "ženatý"
                                eOtecZenicha.StavOsoby = 1
                            Case "rozvedený"
                                eOtecZenicha.StavOsoby = 2
                            Case "vdovec"
                                eOtecZenicha.StavOsoby = 3
                            Case "+"
                                eOtecZenicha.StavOsoby = 4
                                eOtecZenicha.Zosnuly = True
                        End Select
                    End If
                End If

                'matka zenicha
                If String.IsNullOrEmpty(xZ_Rodic2meno) And String.IsNullOrEmpty(xZ_Rodic2priezvisko) Then
                    eMatkaZenicha = Nothing
                Else
                    ' The mother's name cell is split on spaces. The first token, held in
                    ' priezRodZ2, becomes Meno, and the remaining tokens are joined with single
                    ' spaces into Meno2. For example, "A B C" gives Meno "A" and Meno2 "B C".
                    Dim RODNEMENO() As String = xZ_Rodic2meno.Split(" "c)
                    Dim priezRodZ2 As String = RODNEMENO(0)
                    Dim menoRodZ2 As String = ""
                    If RODNEMENO.Length > 1 Then
                        menoRodZ2 = RODNEMENO(1)
                        For i As Integer = 2 To RODNEMENO.Length - 1
                            menoRodZ2 = menoRodZ2 & " " & RODNEMENO(i)
                        Next
                    End If

                    ' The groom's mother is matched on the first token of her name cell plus her
                    ' surname, and also on her town when a place is given. Unlike the groom's
                    ' father, there is no birth-date condition here.
                    If String.IsNullOrEmpty(xZ_Rodic2miestoTB) Then
                        eMatkaZenicha = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=?", priezRodZ2, xZ_Rodic2priezvisko))
                    Else
                        eMatkaZenicha = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", priezRodZ2, xZ_Rodic2priezvisko, xZ_Rodic2miestoTB))
                    End If
                    If eMatkaZenicha Is Nothing Then

                        eMatkaZenicha = New tMelvavelOsoba(nUoW)
                        aAdresaMatkyZenicha = New tAdresa(nUoW)
                        eMatkaZenicha.Oid = Guid.NewGuid
                        ' Meno takes the first token untruncated, while Meno2 is limited to 20
                        ' characters and the surname to 30.
                        eMatkaZenicha.Meno = priezRodZ2
                        If menoRodZ2.Length > 20 Then
                            eMatkaZenicha.Meno2 = menoRodZ2.Substring(0, 20)
                        Else
                            eMatkaZenicha.Meno2 = menoRodZ2
                        End If
                        If xZ_Rodic2priezvisko.Length > 30 Then
                            eMatkaZenicha.Priezvisko = xZ_Rodic2priezvisko.Substring(0, 30)
                        Else
                            eMatkaZenicha.Priezvisko = xZ_Rodic2priezvisko
                        End If

                        eMatkaZenicha.Pohlavie = Data.enumPohlavie.Žena
                        aAdresaMatkyZenicha.Mesto = xZ_Rodic2miestoTB
                        eMatkaZenicha.Adresy.Add(aAdresaMatkyZenicha)
                        eMatkaZenicha.DomacaAdresa = aAdresaMatkyZenicha
                        eMatkaZenicha.PostovaAdresa = aAdresaMatkyZenicha
                        ' As with the father, a "+" in the place cell marks her as deceased and is
                        ' also stored as her address town.
                        If xZ_Rodic2miestoTB = "+" Then
                            eMatkaZenicha.Zosnuly = True
                        Else
                        End If
                        eMatkaZenicha.ClenCirkvi = False
                        If xZ_Rodic2vierovyznanie Is Nothing Then
                            eVierovyznanieMatkyZenicha = Nothing
                        Else
                            eVierovyznanieMatkyZenicha = nUoW.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", xZ_Rodic2vierovyznanie))
                            If eVierovyznanieMatkyZenicha Is Nothing Then
                                eVierovyznanieMatkyZenicha = New tVierovyznanie(nUoW)
                                eVierovyznanieMatkyZenicha.Nazov = xZ_Rodic2vierovyznanie
                                eVierovyznanieMatkyZenicha.Popis = xZ_Rodic2vierovyznanie
                            End If
                        End If
                        eMatkaZenicha.Vierovyznanie = eVierovyznanieMatkyZenicha
                        ' The same membership rule as for the groom's father, applied to the
                        ' mother's place and confession.
                        If (xZ_Rodic2miestoTB IsNot Nothing) And (xZ_Rodic2vierovyznanie IsNot Nothing) Then
                            If Regex.Replace(xZbor, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xZ_Rodic2miestoTB, " ", "", RegexOptions.IgnoreCase) _
                                And Regex.Replace(xZ_Rodic2vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                eMatkaZenicha.ClenCirkvi = True
                                eMatkaZenicha.CirkZbor = eCbor
                            ElseIf xZbor = "Dolný Kubín" And Regex.Replace(xZ_Rodic2vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                If xZ_Rodic2miestoTB = "Bziny" Or _
                                        xZ_Rodic2miestoTB = "Oravský Podzámok" Or _
                                        xZ_Rodic2miestoTB = "Dolná Lehota" Or _
                                        xZ_Rodic2miestoTB = "Horná Lehota" Or _
                                        xZ_Rodic2miestoTB = "Sedliacka Dubová" Or _
                                        xZ_Rodic2miestoTB = "Chlebnice" Or _
                                        xZ_Rodic2miestoTB = "Dlhá" Or _
                                        xZ_Rodic2miestoTB = "Krivá" Or _
                                        xZ_Rodic2miestoTB = "Dlhá nad Oravou" Then
                                    eMatkaZenicha.ClenCirkvi = True
                                    eMatkaZenicha.CirkZbor = eCbor
                                Else
                                    eMatkaZenicha.ClenCirkvi = False
                                End If
                            Else
                                eMatkaZenicha.ClenCirkvi = False
                            End If
                        Else
                        End If

                        ' The mother's status uses the feminine forms, codes 0 to 3. A "+" gives
                        ' code 4 and also marks her as deceased.
                        Select Case xZ_Rodic2stav
                            Case "slobodná"
                                eMatkaZenicha.StavOsoby = 0
                            Case "vydatá"
                                eMatkaZenicha.StavOsoby = 1
                            Case "rozvedená"
                                eMatkaZenicha.StavOsoby = 2
                            Case "vdova"
                                eMatkaZenicha.StavOsoby = 3
                            Case "+"
                                eMatkaZenicha.StavOsoby = 4
                                eMatkaZenicha.Zosnuly = True
                        End Select
                    End If
                End If

                'nevesta
                If String.IsNullOrEmpty(xN_Meno) And String.IsNullOrEmpty(xN_Priez) Then
                    eNevesta = Nothing
                Else
                    ' The bride is matched on first name, maiden surname (RodnePriezvisko) and
                    ' birth date. These are the same bride fields the duplicate check at the top
                    ' of the row uses.
                    eNevesta = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND RodnePriezvisko=? AND DatumNarodenia=? ", xN_Meno, xN_Priez, dN_DatNar))
                    If eNevesta Is Nothing Then
                        eNevesta = New tMelvavelOsoba(nUoW)
                        aAdresaNevesty = New tAdresa(nUoW)
                        eNevesta.Oid = Guid.NewGuid
                        eNevesta.Pohlavie = Data.enumPohlavie.Žena

                        If xN_Meno.Length > 20 Then
                            eNevesta.Meno = xN_Meno.Substring(0, 20)
                        Else
                            eNevesta.Meno = xN_Meno
                        End If
                        ' The surname cell is cut to 30 characters and stored in Priezvisko; the
                        ' first name is cut to 20.
                        If xN_Priez.Length > 30 Then
                            eNevesta.Priezvisko = xN_Priez.Substring(0, 30)
                        Else
                            eNevesta.Priezvisko = xN_Priez
                        End If

                        eNevesta.DatumNarodenia = dN_DatNar

                        eNevesta.CirkZbor = eCbor
                        eNevesta.KnazKrstu = eKnaz

                        ' As with the groom, an empty PC cell marks the bride as not a member.
                        If String.IsNullOrEmpty(xPC) Then
                            eNevesta.ClenCirkvi = False
                        Else
                        End If

                        'miesto narodenia nevesty
                        If xN_MiestoNar Is Nothing Then
                            obecNarodeniaNevesty = Nothing
                        Else
                            obecNarodeniaNevesty = nUoW.FindObject(Of tObce)(CriteriaOperator.Parse("NazovObce=?", xN_MiestoNar))
                            If obecNarodeniaNevesty Is Nothing Then
                                obecNarodeniaNevesty = New tObce(nUoW)
                                obecNarodeniaNevesty.NazovObce = xN_MiestoNar
                            End If
                        End If
                        eNevesta.MiestoNarodenia = obecNarodeniaNevesty

                        ' A single address object is used as home and postal address and is added
                        ' to Adresy, the same as for the groom.
                        aAdresaNevesty.Mesto = xN_Mesto
                        aAdresaNevesty.PSC = xN_Psc
                        aAdresaNevesty.Ulica = xN_Ulica
                        eNevesta.Adresy.Add(aAdresaNevesty)
                        eNevesta.DomacaAdresa = aAdresaNevesty
                        eNevesta.PostovaAdresa = aAdresaNevesty
                        ' The bride's status uses the feminine forms, codes 0 to 3. There is no
                        ' "+" case for the couple themselves.
                        Select Case xN_Stav
                            Case "slobodná"
                                eNevesta.StavOsoby = 0
                            Case "vydatá"
                                eNevesta.StavOsoby = 1
                            Case "rozvedená"
                                eNevesta.StavOsoby = 2
                            Case "vdova"
                                eNevesta.StavOsoby = 3
                        End Select
                    End If
                End If

                'otec nevesty
                If String.IsNullOrEmpty(xN_Rodic1meno) And String.IsNullOrEmpty(xN_Rodic1priezvisko) Then
                    eOtecNevesty = Nothing
                Else
                    ' The bride's father is matched on name and surname, plus his town when a
                    ' place is given. Unlike the groom's father, no birth-date condition applies.
                    If String.IsNullOrEmpty(xN_Rodic1miestoTB) Then
                        eOtecNevesty = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? ", xN_Rodic1meno, xN_Rodic1priezvisko))
                    Else
                        eOtecNevesty = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", xN_Rodic1meno, xN_Rodic1priezvisko, xN_Rodic1miestoTB))
                    End If
                    If eOtecNevesty Is Nothing Then
                        eOtecNevesty = New tMelvavelOsoba(nUoW)
                        aAdresaOtcaNevesty = New tAdresa(nUoW)
                        eOtecNevesty.Oid = Guid.NewGuid
                        If xN_Rodic1meno.Length > 20 Then
                            eOtecNevesty.Meno = xN_Rodic1meno.Substring(0, 20)
                        Else
                            eOtecNevesty.Meno = xN_Rodic1meno
                        End If
                        If xN_Rodic1priezvisko.Length > 30 Then
                            eOtecNevesty.Priezvisko = xN_Rodic1priezvisko.Substring(0, 30)
                        Else
                            eOtecNevesty.Priezvisko = xN_Rodic1priezvisko
                        End If

                        eOtecNevesty.Pohlavie = Data.enumPohlavie.muž
                        ' His address is set as home and postal address but, unlike the groom's
                        ' parents, it is not added to his Adresy collection.
                        aAdresaOtcaNevesty.Mesto = xN_Rodic1miestoTB
                        eOtecNevesty.DomacaAdresa = aAdresaOtcaNevesty
                        eOtecNevesty.PostovaAdresa = aAdresaOtcaNevesty
                        If xN_Rodic1miestoTB = "+" Then
                            eOtecNevesty.Zosnuly = True
                        Else
                        End If
                        eOtecNevesty.ClenCirkvi = False
                        If xN_Rodic1vierovyznanie Is Nothing Then
                            eVierovyznanieOtcaNevesty = Nothing
                        Else
                            eVierovyznanieOtcaNevesty = nUoW.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", xN_Rodic1vierovyznanie))
                            If eVierovyznanieOtcaNevesty Is Nothing Then
                                eVierovyznanieOtcaNevesty = New tVierovyznanie(nUoW)
                                eVierovyznanieOtcaNevesty.Nazov = xN_Rodic1vierovyznanie
                                eVierovyznanieOtcaNevesty.Popis = xN_Rodic1vierovyznanie
                            End If
                        End If
                        eOtecNevesty.Vierovyznanie = eVierovyznanieOtcaNevesty
                        ' The same membership rule, applied to the bride's father's place and
                        ' confession.
                        If (xN_Rodic1miestoTB IsNot Nothing) And (xN_Rodic1vierovyznanie IsNot Nothing) Then
                            If Regex.Replace(xZbor, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xN_Rodic1miestoTB, " ", "", RegexOptions.IgnoreCase) _
                                And Regex.Replace(xN_Rodic1vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                eOtecNevesty.ClenCirkvi = True
                                eOtecNevesty.CirkZbor = eCbor
                            ElseIf xZbor = "Dolný Kubín" And Regex.Replace(xN_Rodic1vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                If xN_Rodic1miestoTB = "Bziny" Or _
                                        xN_Rodic1miestoTB = "Oravský Podzámok" Or _
                                        xN_Rodic1miestoTB = "Dolná Lehota" Or _
                                        xN_Rodic1miestoTB = "Horná Lehota" Or _
                                        xN_Rodic1miestoTB = "Sedliacka Dubová" Or _
                                        xN_Rodic1miestoTB = "Chlebnice" Or _
                                        xN_Rodic1miestoTB = "Dlhá" Or _
                                        xN_Rodic1miestoTB = "Krivá" Or _
                                        xN_Rodic1miestoTB = "Dlhá nad Oravou" Then
                                    eOtecNevesty.ClenCirkvi = True
                                    eOtecNevesty.CirkZbor = eCbor
                                Else
                                    eOtecNevesty.ClenCirkvi = False
                                End If
                            Else
                                eOtecNevesty.ClenCirkvi = False
                            End If
                        Else
                        End If
                        ' Status codes follow the masculine forms, with "+" giving code 4 and
                        ' marking him deceased.
                        Select Case xN_Rodic1stav
                            Case "slobodný"
                                eOtecNevesty.StavOsoby = 0
                            Case "ženatý"
                                eOtecNevesty.StavOsoby = 1
                            Case "rozvedený"
                                eOtecNevesty.StavOsoby = 2
                            Case "vdovec"
                                eOtecNevesty.StavOsoby = 3
                            Case "+"
                                eOtecNevesty.StavOsoby = 4
                                eOtecNevesty.Zosnuly = True
                        End Select
                    End If
                End If

                'matka nevesty
                If String.IsNullOrEmpty(xN_Rodic2meno) And String.IsNullOrEmpty(xN_Rodic2priezvisko) Then
                    eMatkaNevesty = Nothing
                Else
                    If String.IsNullOrEmpty(xN_Rodic2miestoTB) Then
                        ' The bride's mother is looked up like the groom's father: the null
                        ' birth-date condition keeps the lookup from returning a person with a
                        ' birth date, such as the bride herself. Her whole name cell is used as
                        ' Meno, without the split applied to the groom's mother.
                        eMatkaNevesty = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DatumNarodenia is null", xN_Rodic2meno, xN_Rodic2priezvisko))
                    Else
                        ' Compares the bride's name, surname and home town with the mother's cells
                        ' after removing spaces, the same test used for the groom's father.
                        If (Regex.Replace(xN_Meno, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xN_Rodic2meno, " ", "", RegexOptions.IgnoreCase)) _
                           And (Regex.Replace(xN_Priez, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xN_Rodic2priezvisko, " ", "", RegexOptions.IgnoreCase)) _
                           And (Regex.Replace(xN_Mesto, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xN_Rodic2miestoTB, " ", "", RegexOptions.IgnoreCase)) Then
                            eMatkaNevesty = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? AND DatumNarodenia is null", xN_Rodic2meno, xN_Rodic2priezvisko, xN_Rodic2miestoTB))
                        Else
                            eMatkaNevesty = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", xN_Rodic2meno, xN_Rodic2priezvisko, xN_Rodic2miestoTB))
                        End If
                    End If
                    If eMatkaNevesty Is Nothing Then
                        eMatkaNevesty = New tMelvavelOsoba(nUoW)
                        aAdresaMatkyNevesty = New tAdresa(nUoW)
                        eMatkaNevesty.Oid = Guid.NewGuid
                        ' The whole name cell is cut to 20 characters and the surname to 30.
                        If xN_Rodic2meno.Length > 20 Then
                            eMatkaNevesty.Meno = xN_Rodic2meno.Substring(0, 20)
                        Else
                            eMatkaNevesty.Meno = xN_Rodic2meno
                        End If
                        If xN_Rodic2priezvisko.Length > 30 Then
                            eMatkaNevesty.Priezvisko = xN_Rodic2priezvisko.Substring(0, 30)
                        Else
                            eMatkaNevesty.Priezvisko = xN_Rodic2priezvisko
                        End If
                        eMatkaNevesty.Pohlavie = Data.enumPohlavie.Žena
                        ' As with the bride's father, the address is set as home and postal
                        ' address only, not added to Adresy.
                        aAdresaMatkyNevesty.Mesto = xN_Rodic2miestoTB
                        eMatkaNevesty.DomacaAdresa = aAdresaMatkyNevesty
                        eMatkaNevesty.PostovaAdresa = aAdresaMatkyNevesty
                        If xN_Rodic2miestoTB = "+" Then
                            eMatkaNevesty.Zosnuly = True
                        Else
                        End If
                        eMatkaNevesty.ClenCirkvi = False
                        If xN_Rodic2vierovyznanie Is Nothing Then
                            eVierovyznanieMatkyNevesty = Nothing
                        Else
                            eVierovyznanieMatkyNevesty = nUoW.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", xN_Rodic2vierovyznanie))
                            If eVierovyznanieMatkyNevesty Is Nothing Then
                                eVierovyznanieMatkyNevesty = New tVierovyznanie(nUoW)
                                eVierovyznanieMatkyNevesty.Nazov = xN_Rodic2vierovyznanie
                                eVierovyznanieMatkyNevesty.Popis = xN_Rodic2vierovyznanie
                            End If
                        End If
                        eMatkaNevesty.Vierovyznanie = eVierovyznanieMatkyNevesty
                        ' The same membership rule, applied to the bride's mother's place and
                        ' confession.
                        If (xN_Rodic2miestoTB IsNot Nothing) And (xN_Rodic2vierovyznanie IsNot Nothing) Then
                            If Regex.Replace(xZbor, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xN_Rodic2miestoTB, " ", "", RegexOptions.IgnoreCase) _
                                And Regex.Replace(xN_Rodic2vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                eMatkaNevesty.ClenCirkvi = True
                                eMatkaNevesty.CirkZbor = eCbor
                            ElseIf xZbor = "Dolný Kubín" And Regex.Replace(xN_Rodic2vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                If xN_Rodic2miestoTB = "Bziny" Or _
                                        xN_Rodic2miestoTB = "Oravský Podzámok" Or _
                                        xN_Rodic2miestoTB = "Dolná Lehota" Or _
                                        xN_Rodic2miestoTB = "Horná Lehota" Or _
                                        xN_Rodic2miestoTB = "Sedliacka Dubová" Or _
                                        xN_Rodic2miestoTB = "Chlebnice" Or _
                                        xN_Rodic2miestoTB = "Dlhá" Or _
                                        xN_Rodic2miestoTB = "Krivá" Or _
                                        xN_Rodic2miestoTB = "Dlhá nad Oravou" Then
                                    eMatkaNevesty.ClenCirkvi = True
                                    eMatkaNevesty.CirkZbor = eCbor
                                Else
                                    eMatkaNevesty.ClenCirkvi = False
                                End If
                            Else
                                eMatkaNevesty.ClenCirkvi = False
                            End If
                        Else
                        End If

                        ' The feminine status forms plus "+", which gives code 4 and marks her
                        ' deceased.
                        Select Case xN_Rodic2stav
                            Case "slobodná"
                                eMatkaNevesty.StavOsoby = 0
                            Case "vydatá"
                                eMatkaNevesty.StavOsoby = 1
                            Case "rozvedená"
                                eMatkaNevesty.StavOsoby = 2
                            Case "vdova"
                                eMatkaNevesty.StavOsoby = 3
                            Case "+"
                                eMatkaNevesty.StavOsoby = 4
                                eMatkaNevesty.Zosnuly = True
                        End Select
                    End If
                End If

                'svedok 1
                If String.IsNullOrEmpty(xSv1Meno) And String.IsNullOrEmpty(xSv1Priezvisko) Then
                    eSvedok1 = Nothing
                Else
                    ' A witness is matched on name, surname and the town of the home address. The
                    ' town condition is used even when the place cell is empty, with the cell
                    ' value passed as is.
                    eSvedok1 = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", xSv1Meno, xSv1Priezvisko, xSv1MiestoTB))
                    If eSvedok1 Is Nothing Then
                        eSvedok1 = New tMelvavelOsoba(nUoW)
                        aAdresaSvedka1 = New tAdresa(nUoW)
                        eSvedok1.Oid = Guid.NewGuid
                        ' The same 20 and 30 character limits as for the other persons.
                        If xSv1Meno.Length > 20 Then
                            eSvedok1.Meno = xSv1Meno.Substring(0, 20)
                        Else
                            eSvedok1.Meno = xSv1Meno
                        End If
                        If xSv1Priezvisko.Length > 30 Then
                            eSvedok1.Priezvisko = xSv1Priezvisko.Substring(0, 30)
                        Else
                            eSvedok1.Priezvisko = xSv1Priezvisko
                        End If
                        ' The place cell becomes the witness's address town, used as both home and
                        ' postal address and added to Adresy.
                        aAdresaSvedka1.Mesto = xSv1MiestoTB
                        eSvedok1.Adresy.Add(aAdresaSvedka1)
                        eSvedok1.DomacaAdresa = aAdresaSvedka1
                        eSvedok1.PostovaAdresa = aAdresaSvedka1
                        eSvedok1.ClenCirkvi = False
                        ' The witness's gender comes from the surname ending, using the same
                        ' suffixes as for the officiant. An empty surname leaves Pohlavie unset.
                        If String.IsNullOrEmpty(xSv1Priezvisko) Then
                        Else
                            If Microsoft.VisualBasic.Right(xSv1Priezvisko, 3).Trim.ToUpper.Equals("OVÁ") Or _
                            Microsoft.VisualBasic.Right(xSv1Priezvisko, 2).Trim.ToUpper.Equals("KÁ") Or _
                            Microsoft.VisualBasic.Right(xSv1Priezvisko, 2).Trim.ToUpper.Equals("LÁ") Or _
                            Microsoft.VisualBasic.Right(xSv1Priezvisko, 2).Trim.ToUpper.Equals("NÁ") Or _
                            Microsoft.VisualBasic.Right(xSv1Priezvisko, 2).Trim.ToUpper.Equals("HÁ") Then
                                eSvedok1.Pohlavie = Data.enumPohlavie.Žena
                            Else
                                eSvedok1.Pohlavie = Data.enumPohlavie.muž
                            End If
                        End If
                        ' The witness's confession is found or created as a shared record by name.
                        If xSv1Vierovyznanie Is Nothing Then
                            eVierovyznanieSvedka1 = Nothing
                        Else
                            eVierovyznanieSvedka1 = nUoW.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", xSv1Vierovyznanie))
                            If eVierovyznanieSvedka1 Is Nothing Then
                                eVierovyznanieSvedka1 = New tVierovyznanie(nUoW)
                                eVierovyznanieSvedka1.Nazov = xSv1Vierovyznanie
                                eVierovyznanieSvedka1.Popis = xSv1Vierovyznanie
                            End If
                        End If
                        eSvedok1.Vierovyznanie = eVierovyznanieSvedka1
                        ' The same membership rule, using the witness's place and confession.
                        If (xSv1MiestoTB IsNot Nothing) And (xSv1Vierovyznanie IsNot Nothing) Then
                            If Regex.Replace(xZbor, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xSv1MiestoTB, " ", "", RegexOptions.IgnoreCase) _
                                And Regex.Replace(xSv1Vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                eSvedok1.ClenCirkvi = True
                                eSvedok1.CirkZbor = eCbor
                            ElseIf xZbor = "Dolný Kubín" And Regex.Replace(xSv1Vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                If xSv1MiestoTB = "Bziny" Or _
                                        xSv1MiestoTB = "Oravský Podzámok" Or _
                                        xSv1MiestoTB = "Dolná Lehota" Or _
                                        xSv1MiestoTB = "Horná Lehota" Or _
                                        xSv1MiestoTB = "Sedliacka Dubová" Or _
                                        xSv1MiestoTB = "Chlebnice" Or _
                                        xSv1MiestoTB = "Dlhá" Or _
                                        xSv1MiestoTB = "Krivá" Or _
                                        xSv1MiestoTB = "Dlhá nad Oravou" Then
                                    eSvedok1.ClenCirkvi = True
                                    eSvedok1.CirkZbor = eCbor
                                Else
                                    eSvedok1.ClenCirkvi = False
                                End If
                            Else
                                eSvedok1.ClenCirkvi = False
                            End If
                        Else

                        End If
                    End If
                End If

                'svedok 2
                If String.IsNullOrEmpty(xSv2Meno) And String.IsNullOrEmpty(xSv2Priezvisko) Then
                    eSvedok2 = Nothing
                Else
                    ' The second witness goes through exactly the same steps as the first: the
                    ' same lookup, truncation, address, gender and membership rules.
                    eSvedok2 = nUoW.FindObject(Of tMelvavelOsoba)(CriteriaOperator.Parse("Meno=? AND Priezvisko=? AND DomacaAdresa.Mesto=? ", xSv2Meno, xSv2Priezvisko, xSv2MiestoTB))
                    If eSvedok2 Is Nothing Then
                        eSvedok2 = New tMelvavelOsoba(nUoW)
                        aAdresaSvedka2 = New tAdresa(nUoW)
                        eSvedok2.Oid = Guid.NewGuid
                        If xSv2Meno.Length > 20 Then
                            eSvedok2.Meno = xSv2Meno.Substring(0, 20)
                        Else
                            eSvedok2.Meno = xSv2Meno
                        End If
                        If xSv2Priezvisko.Length > 30 Then
                            eSvedok2.Priezvisko = xSv2Priezvisko.Substring(0, 30)
                        Else
                            eSvedok2.Priezvisko = xSv2Priezvisko
                        End If

                        aAdresaSvedka2.Mesto = xSv2MiestoTB
                        eSvedok2.Adresy.Add(aAdresaSvedka2)
                        eSvedok2.DomacaAdresa = aAdresaSvedka2
                        eSvedok2.PostovaAdresa = aAdresaSvedka2

                        eSvedok2.ClenCirkvi = False

                        ' The gender rule uses the second witness's surname; an empty surname
                        ' leaves Pohlavie unset.
                        If String.IsNullOrEmpty(xSv2Priezvisko) Then
                        Else
                            If Microsoft.VisualBasic.Right(xSv2Priezvisko, 3).Trim.ToUpper.Equals("OVÁ") Or _
                            Microsoft.VisualBasic.Right(xSv2Priezvisko, 2).Trim.ToUpper.Equals("KÁ") Or _
                            Microsoft.VisualBasic.Right(xSv2Priezvisko, 2).Trim.ToUpper.Equals("LÁ") Or _
                            Microsoft.VisualBasic.Right(xSv2Priezvisko, 2).Trim.ToUpper.Equals("NÁ") Or _
                            Microsoft.VisualBasic.Right(xSv2Priezvisko, 2).Trim.ToUpper.Equals("HÁ") Then
                                eSvedok2.Pohlavie = Data.enumPohlavie.Žena
                            Else
                                eSvedok2.Pohlavie = Data.enumPohlavie.muž
                            End If
                        End If

                        If xSv2Vierovyznanie Is Nothing Then
                            eVierovyznanieSvedka2 = Nothing
                        Else
                            eVierovyznanieSvedka2 = nUoW.FindObject(Of tVierovyznanie)(CriteriaOperator.Parse("Nazov=?", xSv2Vierovyznanie))
                            If eVierovyznanieSvedka2 Is Nothing Then
                                eVierovyznanieSvedka2 = New tVierovyznanie(nUoW)
                                eVierovyznanieSvedka2.Nazov = xSv2Vierovyznanie
                                eVierovyznanieSvedka2.Popis = xSv2Vierovyznanie
                            End If
                        End If
                        eSvedok2.Vierovyznanie = eVierovyznanieSvedka2
                        ' The same membership rule, applied to the second witness.
                        If (xSv2MiestoTB IsNot Nothing) And (xSv2Vierovyznanie IsNot Nothing) Then
                            If Regex.Replace(xZbor, " ", "", RegexOptions.IgnoreCase) = Regex.Replace(xSv2MiestoTB, " ", "", RegexOptions.IgnoreCase) _
                                And Regex.Replace(xSv2Vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                eSvedok2.ClenCirkvi = True
                                eSvedok2.CirkZbor = eCbor
                            ElseIf xZbor = "Dolný Kubín" And Regex.Replace(xSv2Vierovyznanie.Replace(".", ""), " ", "", RegexOptions.IgnoreCase) = "evav" Then
                                If xSv2MiestoTB = "Bziny" Or _
                                        xSv2MiestoTB = "Oravský Podzámok" Or _
                                        xSv2MiestoTB = "Dolná Lehota" Or _
                                        xSv2MiestoTB = "Horná Lehota" Or _
                                        xSv2MiestoTB = "Sedliacka Dubová" Or _
                                        xSv2MiestoTB = "Chlebnice" Or _
                                        xSv2MiestoTB = "Dlhá" Or _
                                        xSv2MiestoTB = "Krivá" Or _
                                        xSv2MiestoTB = "Dlhá nad Oravou" Then
                                    eSvedok2.ClenCirkvi = True
                                    eSvedok2.CirkZbor = eCbor
                                Else
                                    eSvedok2.ClenCirkvi = False
                                End If
                            Else
                                eSvedok2.ClenCirkvi = False
                            End If
                        Else

                        End If
                    End If
                End If

                ' Family links are assigned on every row, whether the persons were found or
                ' created, so a stored groom's parents are replaced by this row's values. These
                ' statements dereference eZenich and eNevesta, so each row needs a name for both
                ' the groom and the bride.
                eZenich.Otec = eOtecZenicha
                eZenich.Matka = eMatkaZenicha

                eNevesta.Otec = eOtecNevesty
                eNevesta.Matka = eMatkaNevesty
                ' The spouse link is set in both directions, bride to groom and groom to bride.
                eNevesta.Manzel = eZenich

                eZenich.Manzel = eNevesta
                ' Save marks each object for the unit of work. Persons left as Nothing are
                ' skipped, and nothing is written until CommitChanges below.
                eZenich.Save()
                eNevesta.Save()
                If eOtecZenicha IsNot Nothing Then eOtecZenicha.Save()
                If eMatkaZenicha IsNot Nothing Then eMatkaZenicha.Save()
                If eOtecNevesty IsNot Nothing Then eOtecNevesty.Save()
                If eMatkaNevesty IsNot Nothing Then eMatkaNevesty.Save()
                If eSvedok1 IsNot Nothing Then eSvedok1.Save()
                If eSvedok2 IsNot Nothing Then eSvedok2.Save()

                ' Both Osoba and Zenich refer to the groom, and Nevesta to the bride.
                aSobas.Osoba = eZenich
                aSobas.Nevesta = eNevesta
                aSobas.Zenich = eZenich
                aSobas.CirkZbor = eCbor
                aSobas.Save()

                ' All new and changed objects of this row, including shared municipalities,
                ' parishes, titles and confessions, are written in one commit. Rows committed
                ' earlier are not affected by a failure here.
                nUoW.CommitChanges()

                ' The stored wedding is read back by the couple's identity so its parish and
                ' nested Sobas details can be filled in. When this query finds nothing, the row
                ' keeps only what was committed above.
                aMelvavelSobase = nUoW.FindObject(Of tMelvavelSobase) _
                    (CriteriaOperator.Parse("Zenich.Priezvisko=? AND Zenich.Meno=? AND Zenich.DatumNarodenia=? AND Nevesta.RodnePriezvisko=? AND Nevesta.Meno=? AND Nevesta.DatumNarodenia=? AND Osoba.RodnePriezvisko=? AND Osoba.Meno=? AND Osoba.DatumNarodenia=?", _
                                            xZ_Priez, xZ_Meno, dZ_DatNar, xN_Priez, xN_Meno, dN_DatNar, xN_Priez, xN_Meno, dN_DatNar))
                If aMelvavelSobase IsNot Nothing Then
                    ' The parish is filled in only when it is empty; an existing parish link is
                    ' kept.
                    If aMelvavelSobase.CirkZbor Is Nothing Then
                        aMelvavelSobase.CirkZbor = eCbor
                        aMelvavelSobase.Save()
                        nUoW.CommitChanges()
                    Else

                    End If
                    ' When there is no nested Sobas object, only the parish is set again and
                    ' committed. The register number, date, witnesses, officiant and notes are
                    ' then not stored.
                    If aMelvavelSobase.Sobas Is Nothing Then
                        aMelvavelSobase.CirkZbor = eCbor
                        aMelvavelSobase.Save()
                        nUoW.CommitChanges()
                    Else
                        ' CInt requires the PC and year cells to contain numeric text. If they do
                        ' not, it throws after the couple has already been committed, leaving the
                        ' wedding without these details.
                        aMelvavelSobase.Sobas.EvidencneCislo = CInt(xPC)
                        ' dDatumNarodenia holds the wedding date parsed at the start of the row.
                        aMelvavelSobase.Sobas.DatumSobasu = dDatumNarodenia
                        aMelvavelSobase.Sobas.Rok = CInt(xRok)
                        aMelvavelSobase.Sobas.Svedok1 = eSvedok1
                        aMelvavelSobase.Sobas.Svedok2 = eSvedok2
                        aMelvavelSobase.Sobas.Knaz = eKnaz
                        ' The parish town eObec is recorded as the place of the wedding.
                        aMelvavelSobase.Sobas.MiestoSobasa = eObec

                        ' Poznamka receives the RTF encoding of the notes and Poznamka2 the raw
                        ' cell text.
                        aMelvavelSobase.Sobas.Poznamka = poznamky.Rtf
                        aMelvavelSobase.Sobas.Poznamka2 = xPoznamky
                        aMelvavelSobase.CirkZbor = eCbor
                        aMelvavelSobase.Sobas.CirkZbor = eCbor
                        ' A second commit stores the nested details. The first commit already
                        ' created the wedding, so a failure here leaves it without them.
                        nUoW.CommitChanges()
                    End If
                End If
                ' Clears the row's references before the next row. The person and confession
                ' variables are reassigned in their blocks on every row anyway, so lookups in the
                ' next row do not depend on these resets.
                eKnaz = Nothing
                eCbor = Nothing
                eZenich = Nothing
                eOtecZenicha = Nothing
                eMatkaZenicha = Nothing
                aAdresaMatkyZenicha = Nothing
                aAdresaOtcaZenicha = Nothing
                aAdresaZenicha = Nothing
                eVierovyznanieMatkyZenicha = Nothing
                eVierovyznanieOtcaZenicha = Nothing
                eObec = Nothing
                obecNarodeniaZenicha = Nothing
                aSobas = Nothing

            Next

            ' Writes the collected lNoImport text as bytes under a fixed file name once the loop
            ' ends, either at the first blank wedding date or after the last scanned row.
            Subory.StrToFile(Retazce.StringToByteArray(lNoImport.ToString), "LogXlsNeimportovaneSobase.txt")
            ' CleanUp runs only after the loop completes. An exception in any row leaves this
            ' line, and the log write above it, unreached.
            CleanUp()
        End If

    End Sub
#End Region

End Class
End Namespace

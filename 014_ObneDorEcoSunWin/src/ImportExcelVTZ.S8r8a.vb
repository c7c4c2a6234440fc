' Imports Excel rows of technical equipment (fire closures, electrical, pressure, lifting and gas
' devices) and rows of the device-type catalogue into the database. Each kind's entry method
' passes ImportXlsZariadeniaVtz a configuration path, the agenda's caption, the kind, a factory
' for the new device and an optional filler for the kind's own columns. ImportXlsZariadeniaVtz
' then builds the common fields, calls the filler, and computes the inspection schedule for each
' row. The fillers read the class's sheet and xDoc, so SetSheet has to run first. PripravLogSubor
' comes before any log line, and KoniecLogSubor comes before ukazLogovySubor. Option Compare Text
' makes every = between strings here case-insensitive.
Option Compare Text

Imports System.Text
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

' Written in session 8 (group r8a): the importers RozhodniImport (ImportExcelVTZ.vb) calls that no
' file holds. They follow the RENNOLOR and "nezaradene" importers beside them: the columns come
' from ImportXLS/<agenda>/Stlpce/, a device is found by its registration number (rows with a
' known number are skipped), the customer falls back to the own organization, the inspection
' schedule is computed from the definitions of the kind and group, a commit per row.
Partial Public Class ImportExcelVTZ

    Private Sub ImportXLSPoziarnyUzaver(ByVal openFileDialog As OpenFileDialog)
        ' The factory below creates a tVtzPoziarnyUzaver, so the cast inside the filler always
        ' holds.
        ImportXlsZariadeniaVtz(openFileDialog, "ImportXLS/PoziarneUzavery/", "Požiarne uzávery", EnumDruhVTZ.Uzavery,
            Function(uow) New tVtzPoziarnyUzaver(uow),
            Sub(uow, zariadenie, riadok, xPathCol)
                Dim uzaver = CType(zariadenie, tVtzPoziarnyUzaver)
                ' The filler looks up each column letter in the Stlpce node for every row; an
                ' empty cell leaves the property as the new object set it.
                Dim druh As String = GetCellValue(sheet, riadok, GetNodeValue(xDoc, xPathCol, "DruhZariadeniaUzaver"))
                If Not String.IsNullOrEmpty(druh) Then uzaver.DruhZariadeniaUzaver = GetDruhUzaveruPodlaNazvu(druh, uow, True)
                Dim kancelaria As String = GetCellValue(sheet, riadok, GetNodeValue(xDoc, xPathCol, "Kancelaria"))
                ' Left cuts the text to the column's maximum size and returns shorter text
                ' unchanged, so the saved value fits the field.
                If Not String.IsNullOrEmpty(kancelaria) Then uzaver.Kancelaria = Left(kancelaria, oAplikaciaData.GetMaxPropertySize(GetType(tVtzPoziarnyUzaver), "Kancelaria", False))
                Dim poschodie As String = GetCellValue(sheet, riadok, GetNodeValue(xDoc, xPathCol, "Poschodie"))
                If Not String.IsNullOrEmpty(poschodie) Then uzaver.Poschodie = Left(poschodie, oAplikaciaData.GetMaxPropertySize(GetType(tVtzPoziarnyUzaver), "Poschodie", False))
                Dim samozatvarac As String = GetCellValue(sheet, riadok, GetNodeValue(xDoc, xPathCol, "Samozatvarac"))
                If Not String.IsNullOrEmpty(samozatvarac) Then uzaver.Samozatvarac = GetCBool(samozatvarac)
                Dim popisStavu As String = GetCellValue(sheet, riadok, GetNodeValue(xDoc, xPathCol, "PopisStavu"))
                If Not String.IsNullOrEmpty(popisStavu) Then uzaver.PopisStavu = popisStavu
            End Sub)
    End Sub

    Private Sub ImportXlsZariadeniaElektricke(ByVal openFileDialog As OpenFileDialog)
        ImportXlsZariadeniaVtz(openFileDialog, "ImportXLS/ZariadeniaElektricke/", "Elektrické zariadenia", EnumDruhVTZ.Elektrické,
            Function(uow) New tVtzZariadenieElektricke(uow),
            Sub(uow, zariadenie, riadok, xPathCol)
                Dim elektricke = CType(zariadenie, tVtzZariadenieElektricke)
                ' The type is given by its name as the definition's list offers it ("Elektrický
                ' rozvod", "Bleskozvod", ...); an empty or unknown one stays an electrical wiring.
                Dim typ As String = GetCellValue(sheet, riadok, GetNodeValue(xDoc, xPathCol, "TypZariadeniaElektricke"))
                ' The default is set before the loop, so a typ that is empty or matches no name
                ' keeps the electrical wiring.
                elektricke.TypZariadeniaElektricke = EnumTypCiselnika.Elektrický_rozvod
                For Each hodnota As EnumTypCiselnika In [Enum].GetValues(GetType(EnumTypCiselnika))
                    ' Each enum name with underscores turned into spaces is compared with the
                    ' trimmed cell. Because of Option Compare Text, "elektrický rozvod" matches
                    ' Elektrický_rozvod.
                    If Not String.IsNullOrEmpty(typ) AndAlso hodnota.ToString.Replace("_", " ") = typ.Trim Then elektricke.TypZariadeniaElektricke = hodnota
                Next
                Dim napatie As String = GetCellValue(sheet, riadok, GetNodeValue(xDoc, xPathCol, "MenoviteNapatie"))
                If Not String.IsNullOrEmpty(napatie) Then elektricke.MenoviteNapatie = GetCDec(napatie)
                Dim prud As String = GetCellValue(sheet, riadok, GetNodeValue(xDoc, xPathCol, "Prud"))
                If Not String.IsNullOrEmpty(prud) Then elektricke.Prud = GetCDec(prud)
                Dim prikon As String = GetCellValue(sheet, riadok, GetNodeValue(xDoc, xPathCol, "PrikonVykon"))
                If Not String.IsNullOrEmpty(prikon) Then elektricke.PrikonVykon = GetCDec(prikon)
            End Sub)
    End Sub

    ''' <summary>
    ''' Gas, pressure and lifting equipment: one importer, the kind picks the definition branch and
    ''' the class of the new device.
    ''' </summary>
    Private Sub ImportXlsPlynTlakZdvih(ByVal openFileDialog As OpenFileDialog, ByVal druhVtz As EnumDruhVTZ)
        ' Any kind other than pressure or lifting takes the gas branch; passing Nothing as the
        ' filler means only the common columns are read.
        Select Case druhVtz
            Case EnumDruhVTZ.Tlakové
                ImportXlsZariadeniaVtz(openFileDialog, "ImportXLS/ZariadeniaTlakove/", "Tlakové zariadenia", druhVtz, Function(uow) New tVtzZariadenieTlakove(uow), Nothing)
            Case EnumDruhVTZ.Zdvíhacie
                ImportXlsZariadeniaVtz(openFileDialog, "ImportXLS/ZariadeniaZdvihacie/", "Zdvíhacie zariadenia", druhVtz, Function(uow) New tVtzZariadenieZdvihacie(uow), Nothing)
            Case Else
                ImportXlsZariadeniaVtz(openFileDialog, "ImportXLS/ZariadeniaPlynove/", "Plynové zariadenia", druhVtz, Function(uow) New tVtzZariadeniePlynove(uow), Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' The shared body of the device imports above. doplnDruh fills the kind's own columns.
    ''' </summary>
    Private Sub ImportXlsZariadeniaVtz(ByVal openFileDialog As OpenFileDialog, ByVal xPath As String, ByVal nazovAgendy As String, ByVal druhVtz As EnumDruhVTZ,
                                       ByVal vytvor As Func(Of UnitOfWorkEcoSun, tZariadenie),
                                       ByVal doplnDruh As Action(Of UnitOfWorkEcoSun, tZariadenie, Integer, String))
        ' When Otazocka returns False, the import stops before any sheet or log is opened.
        If Not Otazocka(openFileDialog, nazovAgendy) Then Exit Sub
        ' Column nodes sit under Stlpce of the agenda path, e.g.
        ' "ImportXLS/ZariadeniaElektricke/Stlpce/".
        Dim xPathCol As String = $"{xPath}Stlpce/"
        If Not SetSheet(openFileDialog, xPath, False) Then Exit Sub
        PripravLogSubor()

        ' PrvyRiadokDat must hold a number for CInt. If it is above the row count, the loop runs
        ' zero times and the log reports 0 added.
        Dim prvyRiadok As Integer = CInt(GetNodeValue(xDoc, xPath, "PrvyRiadokDat"))
        Dim poslednyRiadok As Integer = SheetPocetRiadkov()

        ' The column letters are read once here and reused for every row.
        Dim colOrganizacia As String = GetNodeValue(xDoc, xPathCol, "NazovOrganizacie")
        Dim colPrevadzka As String = GetNodeValue(xDoc, xPathCol, "NazovPrevadzky")
        Dim colEvidCislo As String = GetNodeValue(xDoc, xPathCol, "EvidencneCislo")
        Dim colNazov As String = GetNodeValue(xDoc, xPathCol, "NazovZariadenia")
        Dim colSkupina As String = GetNodeValue(xDoc, xPathCol, "SkupinaVtz")
        Dim colVyrobneCislo As String = GetNodeValue(xDoc, xPathCol, "VyrobneCislo")
        Dim colDatumZaradenia As String = GetNodeValue(xDoc, xPathCol, "DatumZaradenia")
        Dim colRokVyroby As String = GetNodeValue(xDoc, xPathCol, "RokVyroby")
        Dim colVyrobca As String = GetNodeValue(xDoc, xPathCol, "Vyrobca")
        Dim colPopis As String = GetNodeValue(xDoc, xPathCol, "Popis")
        Dim colPoznamka As String = GetNodeValue(xDoc, xPathCol, "Poznamka")

        Dim pocet As Integer = 0
        ' One unit of work serves the whole sheet but is committed after each row. Rows saved
        ' earlier stay saved if a later one fails. FindObject also sees them, so a registration
        ' number repeated in the sheet is added only once.
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData) With {.WriteLog = True}
            ' The splash range ends at poslednyRiadok, so passing riadok to SplashUpdate shows
            ' progress through the sheet.
            AplikaciaWin.SplashInit(poslednyRiadok, MLString.ml_string(2308, "Import dát z Excelu"), nazovAgendy, String.Empty, True, False)
            For riadok As Integer = prvyRiadok To poslednyRiadok
                Dim evidCislo As String = GetCellValue(sheet, riadok, colEvidCislo)
                ' A cell reading "EAN" in any letter case asks DoplnEanOver for a generated
                ' number. It passes the kind's numeric value as text and the EvidencneCislo
                ' property of tZariadenie.
                If evidCislo = "EAN" Then evidCislo = DataSpolFun.DoplnEanOver(uow, CStr(CInt(druhVtz)), Nothing, New Tuple(Of Type, String)() {New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")})
                ' Rows without a registration number are skipped without a log line.
                If String.IsNullOrEmpty(evidCislo) Then Continue For
                ' The number is trimmed and truncated before the lookup, so the comparison uses
                ' the same value that gets stored.
                evidCislo = Left(evidCislo.Trim, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "EvidencneCislo", False))
                AplikaciaWin.SplashUpdate($"Evidenčné číslo: {evidCislo}", String.Empty, riadok, False)

                ' An existing device is not updated; the row is only logged.
                If uow.FindObject(Of tZariadenie)(CriteriaOperator.Parse("EvidencneCislo = ?", evidCislo)) IsNot Nothing Then
                    zapisLogovyRiadok($"Riadok {riadok}: {evidCislo} - zariadenie už existuje, preskočené")
                    Continue For
                End If

                Dim organizacia As tOrganizacia = Nothing
                Dim nazovOrg As String = GetCellValue(sheet, riadok, colOrganizacia)
                ' With an empty organization cell, the own organization from the global settings
                ' is fetched by key into this unit of work. When none is set, the device stays
                ' without an organization.
                If String.IsNullOrEmpty(nazovOrg) Then
                    Dim vlastna = oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia
                    If vlastna IsNot Nothing Then organizacia = uow.GetObjectByKey(Of tOrganizacia)(vlastna.Oid)
                Else
                    ' The lookup uses the exact trimmed name; a missing organization is created,
                    ' with its name cut to the column size.
                    organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", nazovOrg.Trim))
                    If organizacia Is Nothing Then
                        organizacia = New tOrganizacia(uow) With {.Nazov = Left(nazovOrg.Trim, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))}
                    End If
                End If

                Dim zariadenie As tZariadenie = vytvor(uow)
                zariadenie.DruhVtz = druhVtz
                zariadenie.EvidencneCislo = evidCislo
                zariadenie.Organizacia = organizacia
                zariadenie.Nazov = Left(Retazce.RemoveXtraSpaces(If(GetCellValue(sheet, riadok, colNazov), String.Empty).Trim), oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "Nazov", False))

                Dim nazovPrev As String = GetCellValue(sheet, riadok, colPrevadzka)
                ' An operation is looked up only under a known organization, by that organization
                ' and name; if none is found, a new one is created under it.
                If Not String.IsNullOrEmpty(nazovPrev) AndAlso organizacia IsNot Nothing Then
                    Dim prevadzka = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Organizacia = ? AND Nazov = ?", organizacia, nazovPrev))
                    If prevadzka Is Nothing Then prevadzka = New tPrevadzka(uow) With {.Organizacia = organizacia, .Nazov = Left(nazovPrev, oAplikaciaData.GetMaxPropertySize(GetType(tPrevadzka), "Nazov", False))}
                    zariadenie.Prevadzka = prevadzka
                End If

                Dim skupinaKod As String = GetCellValue(sheet, riadok, colSkupina)
                Dim skupina As tSkupinaVtz = Nothing
                If Not String.IsNullOrEmpty(skupinaKod) Then
                    skupina = uow.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz = ? AND SkupinaKod = ?", druhVtz, skupinaKod))
                    ' An unknown group code is logged, and the device is left without a group;
                    ' skupina stays Nothing for the definition query.
                    If skupina IsNot Nothing Then zariadenie.Skupina = skupina Else zapisLogovyRiadok(True, $"Riadok {riadok}: {evidCislo} - nenájdená skupina {skupinaKod}")
                End If

                zariadenie.SerioveCislo = Left(GetCellValue(sheet, riadok, colVyrobneCislo), oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "SerioveCislo", False))
                Dim datumZaradenia As String = GetCellValue(sheet, riadok, colDatumZaradenia)
                If Not String.IsNullOrEmpty(datumZaradenia) Then zariadenie.DatumZaradenia = GetCDate(datumZaradenia)
                zariadenie.RokVyroby = GetCInt(GetCellValue(sheet, riadok, colRokVyroby))
                zariadenie.Vyrobca = Left(GetCellValue(sheet, riadok, colVyrobca), oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "Vyrobca", False))
                zariadenie.Popis = GetCellValue(sheet, riadok, colPopis)
                Dim poznamka As String = GetCellValue(sheet, riadok, colPoznamka)
                If Not String.IsNullOrEmpty(poznamka) Then
                    ' A temporary RichTextBox converts the plain note into RTF text, which is what
                    ' Poznamka stores; the control is disposed right after.
                    Using rich As New RichTextBox With {.Text = poznamka}
                        zariadenie.Poznamka = rich.Rtf
                    End Using
                End If
                ' The technician is the current user, fetched within this unit of work.
                zariadenie.Technik = oAplikaciaData.AktualnyUzivatelFromUnit(uow)

                ' The filler runs after the common fields and before the schedule calculation, so
                ' the calculation sees the kind's own values.
                If doplnDruh IsNot Nothing Then doplnDruh(uow, zariadenie, riadok, xPathCol)

                ' Inspection definitions are selected by the row's kind and the group resolved
                ' above.
                Dim definicie As New XPCollectionSun(uow, GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz = ?", druhVtz, skupina))
                If definicie.Count > 0 Then
                    VypocetDefiniciiPrehliadokVTZ(uow, definicie, zariadenie, False)
                Else
                    ' Without definitions the device is still saved, just without a schedule, and
                    ' the row is logged.
                    zapisLogovyRiadok($"Riadok {riadok}: {evidCislo} - chýba definícia prehliadok pre skupinu {skupinaKod}")
                End If

                zariadenie.Save()
                ' Committing here makes the new device, organization and operation visible to the
                ' lookups of the rows that follow.
                uow.CommitChanges()
                pocet += 1
                zapisLogovyRiadok($"Riadok {riadok}: {evidCislo} {zariadenie.Nazov} - pridané")
            Next
        End Using

        ' The count passed on includes only rows actually added, not skipped ones.
        KoniecLogSubor(pocet, False)
        ukazLogovySubor()
    End Sub

    ''' <summary>
    ''' The catalogue of device types (ImportXLS/TypZariadeniaVTZ/): each description not yet in it
    ''' is added at the end of the order.
    ''' </summary>
    Private Sub ImportXlsTypZariadeniaVTZ(ByVal openFileDialog As OpenFileDialog)
        ' The caption passed to Otazocka names the catalogue; returning False ends the import
        ' before anything is read.
        If Not Otazocka(openFileDialog, "Typy zariadení") Then Exit Sub
        Dim xPath As String = "ImportXLS/TypZariadeniaVTZ/"
        Dim xPathCol As String = $"{xPath}Stlpce/"
        If Not SetSheet(openFileDialog, xPath, False) Then Exit Sub
        PripravLogSubor()

        Dim prvyRiadok As Integer = CInt(GetNodeValue(xDoc, xPath, "PrvyRiadokDat"))
        Dim poslednyRiadok As Integer = SheetPocetRiadkov()
        Dim colPopis As String = GetNodeValue(xDoc, xPathCol, "PopisZariadenie")

        Dim pocet As Integer = 0
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData) With {.WriteLog = False}
            ' poradie starts at the highest iPoradieRiadku already stored, or 0 for an empty
            ' catalogue. With a maximum of 7, the new types get 8, 9 and so on.
            Dim poradie As Decimal = 0
            For Each typ As tTypZariadenia In New XPCollectionSun(uow, GetType(tTypZariadenia))
                If typ.iPoradieRiadku > poradie Then poradie = typ.iPoradieRiadku
            Next
            For riadok As Integer = prvyRiadok To poslednyRiadok
                Dim popis As String = GetCellValue(sheet, riadok, colPopis)
                If String.IsNullOrEmpty(popis) Then Continue For
                ' The description is trimmed and truncated before the lookup, so the duplicate
                ' check compares the stored form.
                popis = Left(popis.Trim, oAplikaciaData.GetMaxPropertySize(GetType(tTypZariadenia), "PopisZariadenie", False))
                ' A description already present is skipped without logging. Since each new one is
                ' committed right away, a description repeated in the sheet is added once.
                If uow.FindObject(Of tTypZariadenia)(CriteriaOperator.Parse("PopisZariadenie = ?", popis)) IsNot Nothing Then Continue For
                poradie += 1
                Dim novy As New tTypZariadenia(uow) With {.PopisZariadenie = popis, .iPoradieRiadku = poradie}
                novy.Save()
                ' Each type is committed on its own, so the order counter and the duplicate check
                ' stay consistent row by row.
                uow.CommitChanges()
                pocet += 1
                zapisLogovyRiadok($"Riadok {riadok}: {popis} - pridaný")
            Next
        End Using

        KoniecLogSubor(pocet, False)
        ukazLogovySubor()
    End Sub

End Class

' Imports calibration devices from an Excel sheet into the EcoSun data model, as part of the
' ImportExcel-based import class. Option Compare Text makes the string comparisons with = and
' Select Case in this file ignore letter case, so cell codes such as "x" and "X" are treated
' alike. The method first reads the row bounds and column letters from the configuration node
' ImportXLS/ZariadeniaKalibracia. It then walks the rows, cleaning each cell and finding or
' creating lookup objects (group, status, category, measurement kind, person) in one shared
' UnitOfWorkEcoSun. Each row produces a tVtzZariadenieKalibracia with its first completed
' inspection and is committed before the next row is read, so rows that were committed before a
' failure stay saved. The OUSA flag changes several defaults and decides whether a device that
' already exists is updated or skipped.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class ImportExcelVTZ
    Inherits ImportExcel

    ''' <summary>
    ''' Reads one calibration row at a time from the sheet chosen in openFileDialog. The method
    ''' returns early if the user declines the prompt or the sheet cannot be set. All lookups and
    ''' new objects go through the same unit of work, which is committed once per row.
    ''' </summary>
    Private Sub ImportXlsKalibracia(ByVal openFileDialog As OpenFileDialog)
        ' Cesta is the configuration path for row settings, and CestaStlpce holds one entry per
        ' logical field, giving the sheet column passed to GetCellValue.
        Dim Cesta As String = "ImportXLS/ZariadeniaKalibracia/"
        Dim CestaStlpce As String = $"{Cesta}Stlpce/"

        ' Asks for confirmation with the file name shown, before any sheet is opened or any object
        ' is created.
        If Info.Yn({"Importovať kalibráciu zo súboru:", openFileDialog.FileName}) = False Then Exit Sub

        ' SetSheet prepares the sheet and xDoc that every later GetCellValue and GetNodeValue call
        ' reads. A False result ends the import with nothing written.
        If Not SetSheet(openFileDialog, Cesta, False) Then Exit Sub
        Dim Pocet As Integer = SheetPocetRiadkov()
        ' The loop covers rows PrvyRiadok through MaxPocetZaznamov inclusive. MaxPocetZaznamov
        ' therefore acts as the last row number. For example, with PrvyRiadok 3 and
        ' MaxPocetZaznamov 100, Pocet becomes 98 and i runs from 3 to 100.
        Dim PrvyRiadok As Integer = CInt(GetNodeValue(xDoc, Cesta, "PrvyRiadokDat"))
        Pocet = CInt(GetNodeValue(xDoc, Cesta, "MaxPocetZaznamov"))
        Pocet -= (PrvyRiadok - 1)

        Dim StlpecEvCislo As String = GetNodeValue(xDoc, CestaStlpce, "EvidCislo")
        Dim StlpecSkupinaVtz As String = GetNodeValue(xDoc, CestaStlpce, "SkupinaVtz")
        Dim StlpecNazovZariadenia As String = GetNodeValue(xDoc, CestaStlpce, "NazovZariadenia")
        Dim StlpecUmiestnenieObjekt As String = GetNodeValue(xDoc, CestaStlpce, "UmiestnenieObjekt")
        Dim StlpecStavZariadenia As String = GetNodeValue(xDoc, CestaStlpce, "StavZariadenia")
        Dim StlpecInterval As String = GetNodeValue(xDoc, CestaStlpce, "Interval")
        Dim StlpecPlanovanyTerminKalibracie As String = GetNodeValue(xDoc, CestaStlpce, "PlanovanyTerminKalibracie")
        Dim StlpecDielec As String = GetNodeValue(xDoc, CestaStlpce, "Dielec")
        Dim StlpecIzolator As String = GetNodeValue(xDoc, CestaStlpce, "Izolator")
        Dim StlpecTypoveOznacenie As String = GetNodeValue(xDoc, CestaStlpce, "TypoveOznacenie")
        Dim StlpecVyrobneCislo As String = GetNodeValue(xDoc, CestaStlpce, "VyrobneCislo")
        Dim StlpecVykonal As String = GetNodeValue(xDoc, CestaStlpce, "Vykonal")
        Dim StlpecPopis As String = GetNodeValue(xDoc, CestaStlpce, "Popis")
        Dim StlpecPopisStavu As String = GetNodeValue(xDoc, CestaStlpce, "PopisStavu")
        Dim StlpecPoznamka As String = GetNodeValue(xDoc, CestaStlpce, "Poznamka")
        Dim StlpecUmiestnenieText As String = GetNodeValue(xDoc, CestaStlpce, "UmiestnenieText")
        Dim StlpecRokVyroby As String = GetNodeValue(xDoc, CestaStlpce, "RokVyroby")
        Dim StlpecVyrobca As String = GetNodeValue(xDoc, CestaStlpce, "Vyrobca")
        Dim StlpecDatumZaradenia As String = GetNodeValue(xDoc, CestaStlpce, "DatumZaradenia")
        Dim StlpecDokumentacia As String = GetNodeValue(xDoc, CestaStlpce, "Dokumentacia")
        Dim StlpecKategoria As String = GetNodeValue(xDoc, CestaStlpce, "Kategoria")
        Dim StlpecPrideleneOsobeMeno As String = GetNodeValue(xDoc, CestaStlpce, "PrideleneOsobeMeno")
        Dim StlpecPrideleneOsobePriezvisko As String = GetNodeValue(xDoc, CestaStlpce, "PrideleneOsobePriezvisko")
        Dim StlpecPrideleneOsobeOSC As String = GetNodeValue(xDoc, CestaStlpce, "PrideleneOsobeOSC")
        Dim StlpecDodavatelICO As String = GetNodeValue(xDoc, CestaStlpce, "DodavatelICO")
        Dim StlpecKancelariaUmiestnenia As String = GetNodeValue(xDoc, CestaStlpce, "KancelariaUmiestnenia")
        Dim StlpecHS As String = GetNodeValue(xDoc, CestaStlpce, "HS")
        Dim StlpecDatumNadobudnutia As String = GetNodeValue(xDoc, CestaStlpce, "DatumNadobudnutia")
        Dim StlpecPrvyParameter As String = GetNodeValue(xDoc, CestaStlpce, "PrvyParameter")
        Dim StlpecNazovPrvehoParametra As String = GetNodeValue(xDoc, CestaStlpce, "NazovPrvehoParametra")
        Dim StlpecDruhyParameter As String = GetNodeValue(xDoc, CestaStlpce, "DruhyParameter")
        Dim StlpecNazovDruhehoParametra As String = GetNodeValue(xDoc, CestaStlpce, "NazovDruhehoParametra")
        Dim StlpecTretiParameter As String = GetNodeValue(xDoc, CestaStlpce, "TretiParameter")
        Dim StlpecNazovTretiehoParametra As String = GetNodeValue(xDoc, CestaStlpce, "NazovTretiehoParametra")
        Dim StlpecStvrtyParameter As String = GetNodeValue(xDoc, CestaStlpce, "StvrtyParameter")
        Dim StlpecNazovStvrtehoParametra As String = GetNodeValue(xDoc, CestaStlpce, "NazovStvrtehoParametra")
        Dim StlpecPiatyParameter As String = GetNodeValue(xDoc, CestaStlpce, "PiatyParameter")
        Dim StlpecNazovPiatehoParametra As String = GetNodeValue(xDoc, CestaStlpce, "NazovPiatehoParametra")
        Dim StlpecTypZariadenia As String = GetNodeValue(xDoc, CestaStlpce, "TypZariadenia")
        Dim StlpecVyhovujePrevadzke As String = GetNodeValue(xDoc, CestaStlpce, "VyhovujePrevadzke")
        Dim StlpecDruhMerania As String = GetNodeValue(xDoc, CestaStlpce, "DruhMerania")

        ' Optional column. When it is configured, only rows marked for import are processed. When
        ' it is left empty in the configuration, every row is imported.
        Dim StlpecImportovat As String = GetNodeValue(xDoc, CestaStlpce, "Importovat")

        ' These three values choose the key for the organization lookup inside the loop. OID and
        ' ICO are only ever set to String.Empty in this method, so the lookup goes by organization
        ' name.
        Dim OID_Organizacia_Vstup As String = String.Empty
        Dim ICO_Organizacia_Vstup As String = String.Empty
        Dim Nazov_Organizacia_Vstup As String = String.Empty

        ' DruhObjektu and VplyvProstredia are never assigned here and reach UmiestnenieZariadenia
        ' as Nothing. StavZariadenia is filled again for each row before it is stored.
        Dim StavZariadenia As ObneDor.EcoSun.Data.tStavZariadenia = Nothing
        Dim DruhObjektu As ObneDor.EcoSun.Data.tDruhObjektu = Nothing
        Dim VplyvProstredia As ObneDor.EcoSun.Data.tVplyvProstredia = Nothing

        ' Calibration interval in months, kept as text. It is refilled from each row, and "24" is
        ' the fallback when the cell yields nothing.
        Dim doba As String = "24"
        ' The rich text box converts the plain-text note into RTF before it is stored. One
        ' instance is reused for every row.
        Dim rtb = New System.Windows.Forms.RichTextBox
        Dim UOW = New EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaData)
        UOW.WriteLog = False
        Dim Log As New System.Text.StringBuilder

        Dim NazovOrganizacie As String
        Dim StlpecNazovOrganizacie As String
        ' The progress dialog is sized to Pocet rows and updated per row with the device name.
        Call AplikaciaWin.SplashInit(Pocet, MLString.ml_string(2308, "Import dát z Excelu"), "Kalibrácia", String.Empty, True, False)


        Dim PovolitImportSpecialnychZnakov As Boolean = False

        ' i is the sheet row number, not a zero-based index, so it is passed directly to
        ' GetCellValue.
        For i = PrvyRiadok To Pocet + PrvyRiadok - 1


            ' The organization is resolved again in the unit of work for every row. Objects linked
            ' to it then belong to the same session, and Organizacia is set back to Nothing at the
            ' end of each row. If VlastnaOrganizacia is Nothing, the name from an earlier row, or
            ' the empty string, is used.
            Dim Organizacia As EcoSun.Data.tOrganizacia = oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia
            If Organizacia IsNot Nothing Then Nazov_Organizacia_Vstup = Organizacia.Nazov

            If String.IsNullOrEmpty(OID_Organizacia_Vstup) Then
                If String.IsNullOrEmpty(ICO_Organizacia_Vstup) Then
                    NazovOrganizacie = Nazov_Organizacia_Vstup
                    StlpecNazovOrganizacie = "Nazov=?"
                Else
                    NazovOrganizacie = ICO_Organizacia_Vstup
                    StlpecNazovOrganizacie = "ICO=?"
                End If
            Else
                NazovOrganizacie = OID_Organizacia_Vstup
                StlpecNazovOrganizacie = "IdOrganizacie=?"
            End If
            ' The criteria string and its parameter come from the branch above. With both other
            ' inputs empty, this becomes Nazov=? with the organization's name.
            Organizacia = UOW.FindObject(Of EcoSun.Data.tOrganizacia)(CriteriaOperator.Parse(StlpecNazovOrganizacie, NazovOrganizacie))


            Dim EvCislo As String
            EvCislo = GetCellValue(sheet, i, StlpecEvCislo)


            ' Keeps only the text before the first dot, removes extra spaces and passes the rest
            ' through Retazce.IbaCisla. For example, an Excel value "24.0" becomes "24". An empty
            ' result falls back to "24" below.
            doba = GetCellValue(sheet, i, StlpecInterval)
            If Not String.IsNullOrEmpty(doba) Then
                Dim strPole() As String = doba.Split(CType(".", Char))
                doba = strPole(0)
                doba = Retazce.RemoveXtraSpaces(doba)
                doba = doba.Trim()
                doba = Retazce.IbaCisla(doba)
            End If

            ' After this line, doba is never empty, so the empty checks below only matter for the
            ' skupina text. CInt(doba) still needs the cleaned text to be numeric.
            If String.IsNullOrEmpty(doba) Then doba = "24"
            Dim skupinaVTZ As String = GetCellValue(sheet, i, StlpecSkupinaVtz)
            If Not String.IsNullOrEmpty(skupinaVTZ) Then

                skupinaVTZ = Retazce.RemoveXtraSpaces(skupinaVTZ)
                skupinaVTZ = skupinaVTZ.Trim()
            End If

            Dim NazovSkupinyVTZ As String = Nothing
            ' Empty group cell with a positive interval: the group name is built from the
            ' interval. For example, doba "36" gives NazovSkupinyVTZ "Kalibracia 36" and
            ' skupinaVTZ "Lehota kalibrácie 36 mesiacov".
            If String.IsNullOrEmpty(skupinaVTZ) AndAlso (Not String.IsNullOrEmpty(doba)) AndAlso CInt(doba) > 0 Then

                NazovSkupinyVTZ = $"Kalibracia {CInt(doba).ToString()}"
                skupinaVTZ = $"Lehota kalibrácie {CInt(doba).ToString()} mesiacov"
            Else

                ' Covers a zero or negative interval whether or not a group was given. Both names
                ' are replaced by the 12-month group, but CInt(doba) passed to GetSkupinaVTZByKod
                ' is still the original value, for example 0.
                If String.IsNullOrEmpty(doba) OrElse CInt(doba) <= 0 Then

                    NazovSkupinyVTZ = "Kalibracia 12"
                    skupinaVTZ = "Lehota kalibrácie 12 mesiacov"
                Else

                    ' Contains is an ordinal .NET substring test and is not affected by Option
                    ' Compare Text. For example, "Tlakomery" with doba "12" gives "Tlakomery 12"
                    ' and "Tlakomery (12 mes.)". "Tlakomery 12" already contains "12", so it is
                    ' left unchanged.
                    If Not skupinaVTZ.Contains(doba) Then
                        NazovSkupinyVTZ = $"{skupinaVTZ.Trim()} {doba}"
                        skupinaVTZ = $"{skupinaVTZ} ({doba} mes.)"
                    End If
                End If

                ' When the group text already contained the interval, NazovSkupinyVTZ is still
                ' Nothing at this point and takes the group text itself. For example, "Tlakomery
                ' 12" is used for both names.
                If String.IsNullOrEmpty(NazovSkupinyVTZ) Then

                    If Not String.IsNullOrEmpty(skupinaVTZ) Then NazovSkupinyVTZ = skupinaVTZ
                End If
            End If

            Dim SkupinaVTZObjekt As EcoSun.Data.tSkupinaVtz

            ' With OUSA set, no group is looked up. The device keeps any group it already has, and
            ' the inspection definitions queried later are those with no group.
            If UOW.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.OUSA Then
                SkupinaVTZObjekt = Nothing
            Else
                SkupinaVTZObjekt = GetSkupinaVTZByKod(EcoSun.Data.EnumDruhVTZ.Kalibrácia, NazovSkupinyVTZ, skupinaVTZ, CInt(doba), UOW, True)
            End If

            ' Each of the five parameters follows the same pattern. A filled value is cleaned, and
            ' its label comes from the matching name column or a fixed default such as "Rozsah
            ' OD". An empty value is stored as String.Empty with a generic label such as "Prvý
            ' parameter".
            Dim Parameter1 As String = GetCellValue(sheet, i, StlpecPrvyParameter)
            Dim PopisParameter1 As String
            If Not String.IsNullOrEmpty(Parameter1) Then
                Parameter1 = Retazce.RemoveXtraSpaces(Parameter1)
                Parameter1 = Parameter1.Trim()

                PopisParameter1 = GetCellValue(sheet, i, StlpecNazovPrvehoParametra)
                If Not String.IsNullOrEmpty(PopisParameter1) Then
                    PopisParameter1 = Retazce.RemoveXtraSpaces(PopisParameter1)
                    PopisParameter1 = PopisParameter1.Trim()
                Else
                    PopisParameter1 = "Rozsah OD"
                End If

            Else
                Parameter1 = String.Empty
                PopisParameter1 = "Prvý parameter"
            End If

            Dim Parameter2 As String = GetCellValue(sheet, i, StlpecDruhyParameter)
            Dim PopisParameter2 As String
            If Not String.IsNullOrEmpty(Parameter2) Then
                Parameter2 = Retazce.RemoveXtraSpaces(Parameter2)
                Parameter2 = Parameter2.Trim()

                PopisParameter2 = GetCellValue(sheet, i, StlpecNazovDruhehoParametra)
                If Not String.IsNullOrEmpty(PopisParameter2) Then
                    PopisParameter2 = Retazce.RemoveXtraSpaces(PopisParameter2)
                    PopisParameter2 = PopisParameter2.Trim()
                Else
                    PopisParameter2 = "Rozsah Do"
                End If

            Else
                Parameter2 = String.Empty
                PopisParameter2 = "Druhý parameter"
            End If

            Dim Parameter3 As String = GetCellValue(sheet, i, StlpecTretiParameter)
            Dim PopisParameter3 As String
            If Not String.IsNullOrEmpty(Parameter3) Then
                Parameter3 = Retazce.RemoveXtraSpaces(Parameter3)
                Parameter3 = Parameter3.Trim()

                PopisParameter3 = GetCellValue(sheet, i, StlpecNazovTretiehoParametra)
                If Not String.IsNullOrEmpty(PopisParameter3) Then
                    PopisParameter3 = Retazce.RemoveXtraSpaces(PopisParameter3)
                    PopisParameter3 = PopisParameter3.Trim()
                Else
                    PopisParameter3 = "Trieda presnosti"
                End If

            Else
                Parameter3 = String.Empty
                PopisParameter3 = "Tretí parameter"
            End If

            Dim Parameter4 As String = GetCellValue(sheet, i, StlpecStvrtyParameter)
            Dim PopisParameter4 As String
            If Not String.IsNullOrEmpty(Parameter4) Then
                Parameter4 = Retazce.RemoveXtraSpaces(Parameter4)
                Parameter4 = Parameter4.Trim()

                PopisParameter4 = GetCellValue(sheet, i, StlpecNazovStvrtehoParametra)
                If Not String.IsNullOrEmpty(PopisParameter4) Then
                    PopisParameter4 = Retazce.RemoveXtraSpaces(PopisParameter4)
                    PopisParameter4 = PopisParameter4.Trim()
                Else
                    ' The fourth and fifth parameters use the same label whether or not a value is
                    ' present.
                    PopisParameter4 = "Štvrtý parameter"
                End If

            Else
                Parameter4 = String.Empty
                PopisParameter4 = "Štvrtý parameter"
            End If

            Dim Parameter5 As String = GetCellValue(sheet, i, StlpecPiatyParameter)
            Dim PopisParameter5 As String
            If Not String.IsNullOrEmpty(Parameter5) Then
                Parameter5 = Retazce.RemoveXtraSpaces(Parameter5)
                Parameter5 = Parameter5.Trim()

                PopisParameter5 = GetCellValue(sheet, i, StlpecNazovPiatehoParametra)
                If Not String.IsNullOrEmpty(PopisParameter5) Then
                    PopisParameter5 = Retazce.RemoveXtraSpaces(PopisParameter5)
                    PopisParameter5 = PopisParameter5.Trim()
                Else
                    PopisParameter5 = "Piaty parameter"
                End If

            Else
                Parameter5 = String.Empty
                PopisParameter5 = "Piaty parameter"
            End If

            Dim DokumentaciaFile As String = GetCellValue(sheet, i, StlpecDokumentacia)

            Dim TypZariadenia As String = GetCellValue(sheet, i, StlpecTypZariadenia)
            Dim TypCisZariadenia As ObneDor.EcoSun.Data.tTypZariadenia

            If Not String.IsNullOrEmpty(TypZariadenia) Then
                ' The match is on the first word of the type description. For "Váha", the length
                ' is 5, and the criteria compares Substring(PopisZariadenie,0,5) with "Váha ".
                ' This matches "Váha elektronická" but not "Váhadlo". A missing match leaves
                ' TypCisZariadenia as Nothing.
                Dim DlzkaTextuNazvu = (TypZariadenia.Length + 1).ToString()
                TypCisZariadenia = UOW.FindObject(Of EcoSun.Data.tTypZariadenia)(CriteriaOperator.Parse($"Substring({NameOf(EcoSun.Data.tTypZariadenia.PopisZariadenie)},0,{DlzkaTextuNazvu})=?", $"{TypZariadenia} "))
            Else
                TypCisZariadenia = Nothing
            End If

            Dim VyhovujePrevadzke As String = GetCellValue(sheet, i, StlpecVyhovujePrevadzke)
            Dim VyhovujePrev As Boolean

            If Not String.IsNullOrEmpty(VyhovujePrevadzke) Then
                VyhovujePrevadzke = Retazce.RemoveXtraSpaces(VyhovujePrevadzke)
                VyhovujePrevadzke = VyhovujePrevadzke.Trim()

                ' UCase gives one spelling for comparison. Any text outside the listed yes-forms,
                ' including an empty cell, counts as False.
                Select Case UCase(VyhovujePrevadzke)
                    Case "A", "Á", "ANO", "ÁNO", "VYHOVUJE", "TRUE", "1"
                        VyhovujePrev = True
                    Case Else
                        VyhovujePrev = False
                End Select
            Else
                VyhovujePrev = False
            End If

            Dim Popis As String
            ' For these optional columns, an empty column letter in the configuration means the
            ' value is Nothing instead of a cell read. Left later turns Nothing into an empty
            ' string when the value is stored.
            If String.IsNullOrEmpty(StlpecPopis) Then
                Popis = Nothing
            Else
                Popis = GetCellValue(sheet, i, StlpecPopis)
            End If

            Dim StavZariadeniaPopis As String
            If String.IsNullOrEmpty(StlpecPopisStavu) Then
                StavZariadeniaPopis = Nothing
            Else
                StavZariadeniaPopis = GetCellValue(sheet, i, StlpecPopisStavu)
            End If

            ' The row is skipped when the column is configured but the cell is empty or holds any
            ' text that is not one of the listed yes-forms or "R".
            Dim ImportovatRiadok As Boolean
            If Not String.IsNullOrEmpty(StlpecImportovat) Then
                Dim importovat As String = GetCellValue(sheet, i, StlpecImportovat)
                If Not String.IsNullOrEmpty(importovat) Then
                    importovat = Retazce.RemoveXtraSpaces(importovat)
                    importovat = importovat.Trim()

                    Select Case UCase(importovat)
                        Case "A", "Á", "ANO", "ÁNO", "VYHOVUJE", "TRUE", "1"
                            ImportovatRiadok = True
                        ' "R" marks a reserve device. It is imported with "(Rezerva) " put in
                        ' front of the description. For example, "Záložný kus" becomes "(Rezerva)
                        ' Záložný kus".
                        Case "R"

                            Popis = $"(Rezerva) {Popis}"
                            ImportovatRiadok = True
                        Case Else
                            ImportovatRiadok = False
                    End Select
                Else
                    ImportovatRiadok = False
                End If
            Else
                ImportovatRiadok = True
            End If

            ' The skip happens only after the group, type and status cells for this row have been
            ' read and looked up. Nothing for this row is committed, because the commit happens at
            ' the end of the loop body.
            If Not ImportovatRiadok Then
                Continue For
            End If

            Dim UmiestnenieText As String = GetCellValue(sheet, i, StlpecUmiestnenieText)
            If Not String.IsNullOrEmpty(UmiestnenieText) Then
                UmiestnenieText = Retazce.RemoveXtraSpaces(UmiestnenieText)
                UmiestnenieText = UmiestnenieText.Trim()
            Else
                UmiestnenieText = String.Empty
            End If

            Dim RokVyroby_str As String = GetCellValue(sheet, i, StlpecRokVyroby)
            Dim RokVyroby As Integer
            If Not String.IsNullOrEmpty(RokVyroby_str) Then
                ' A value that contains dots is read as a full Slovak date, and only the year is
                ' kept. For example, "15.3.2010" gives 2010. Without dots, the text is passed
                ' through Retazce.IbaCisla and converted with CInt, and 0 is used when nothing
                ' remains.
                Dim Cast As String() = Split(RokVyroby_str, ".")
                If Cast.Count > 1 Then
                    RokVyroby = Date.Parse(RokVyroby_str, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK")).Year
                Else
                    RokVyroby = CInt(If(Not String.IsNullOrEmpty(Retazce.IbaCisla(RokVyroby_str)), Retazce.IbaCisla(RokVyroby_str), "0"))
                End If
            Else
                RokVyroby = 0
            End If

            Dim Vyrobca As String = GetCellValue(sheet, i, StlpecVyrobca)
            If Not String.IsNullOrEmpty(Vyrobca) Then
                Vyrobca = Retazce.RemoveXtraSpaces(Vyrobca)
                Vyrobca = Vyrobca.Trim()
            Else
                Vyrobca = String.Empty
            End If

            Dim DatumZaradenia_str As String = GetCellValue(sheet, i, StlpecDatumZaradenia)
            Dim DatumZaradenia As Date
            If Not String.IsNullOrEmpty(DatumZaradenia_str) Then
                ' Date.Parse throws on text it cannot read under sk-SK. That ends the loop, and
                ' rows committed earlier stay saved.
                DatumZaradenia = Date.Parse(DatumZaradenia_str, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
            Else

                ' An empty date means today outside OUSA. Under OUSA it is left as the default
                ' Date, so the check before the assignment further down keeps the device's
                ' existing value.
                If UOW.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.OUSA = False Then
                    DatumZaradenia = Now
                Else
                    DatumZaradenia = Nothing
                End If
            End If

            Dim Nazov As String = GetCellValue(sheet, i, StlpecNazovZariadenia)
            If Not String.IsNullOrEmpty(Nazov) Then
                Nazov = Retazce.RemoveXtraSpaces(Nazov)
                Nazov = Nazov.Trim()
            End If

            Dim Umiestnenie_kod As String = GetCellValue(sheet, i, StlpecUmiestnenieObjekt)

            Dim CisloHS As String = GetCellValue(sheet, i, StlpecHS)
            If Not String.IsNullOrEmpty(CisloHS) Then
                CisloHS = Retazce.RemoveXtraSpaces(CisloHS)
                CisloHS = CisloHS.Trim()
            End If
            ' The HS lookup uses the cleaned number. The result is used both for the device and
            ' for resolving its location.
            Dim HS As EcoSun.Data.tHS = UOW.FindObject(Of EcoSun.Data.tHS)(CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tHS.Cislo)}=?", CisloHS))

            Dim Kancelaria As String = GetCellValue(sheet, i, StlpecKancelariaUmiestnenia)
            If Not String.IsNullOrEmpty(Kancelaria) Then
                Kancelaria = Retazce.RemoveXtraSpaces(Kancelaria)
                Kancelaria = Kancelaria.Trim()
            End If
            ' UmiestnenieZariadenia resolves the location from the code cell, together with the
            ' organization, HS and office text.
            Dim Umiestnenie As EcoSun.Data.tUmiestnenie _
            = UmiestnenieZariadenia(Umiestnenie_kod, DruhObjektu, VplyvProstredia, UOW, Organizacia, HS, Kancelaria)

            Dim ICO As String = GetCellValue(sheet, i, StlpecDodavatelICO)
            Dim Dodavatel As String
            If Not String.IsNullOrEmpty(ICO) Then
                ICO = Retazce.RemoveXtraSpaces(ICO)
                ICO = ICO.Trim()

                ' PovolitImportSpecialnychZnakov is fixed at False above, so the supplier stored
                ' on the device is the trimmed ICO text.
                If PovolitImportSpecialnychZnakov = True Then
                Else
                    Dodavatel = ICO
                End If
            Else
                Dodavatel = String.Empty
            End If

            Call AplikaciaWin.SplashUpdate(String.Format(MLString.ml_string(6502, "Zariadenie: {0}"), Nazov), String.Empty, i, False)

            Dim StavZariadeniaNazov As String = GetCellValue(sheet, i, StlpecStavZariadenia)
            If Not String.IsNullOrEmpty(StavZariadeniaNazov) Then
                ' Single-character status codes are mapped to status names. Because of Option
                ' Compare Text, "x" and "o" match as well. Any other text is kept as a status
                ' name.
                Select Case StavZariadeniaNazov
                    Case "X"
                        StavZariadeniaNazov = "Kalibrované"
                    Case "?"
                        StavZariadeniaNazov = "Čaká na kalibráciu"
                    Case "="
                        StavZariadeniaNazov = "Je na kalibrácii"
                    Case ":"
                        StavZariadeniaNazov = "Je v izolátore"
                    Case "O"
                        StavZariadeniaNazov = "Vyradené"
                    Case "1"
                        StavZariadeniaNazov = "Nové zariadenie"
                End Select
            End If

            ' An empty status defaults to "Nové zariadenie" under OUSA and to "Kalibrované"
            ' otherwise. As a result, the block that follows always runs.
            If String.IsNullOrEmpty(StavZariadeniaNazov) Then
                If UOW.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.OUSA = True Then
                    StavZariadeniaNazov = "Nové zariadenie"
                Else
                    StavZariadeniaNazov = "Kalibrované"
                End If
            End If

            If Not String.IsNullOrEmpty(StavZariadeniaNazov) Then
                ' The name is cut to the stored column size before the lookup, so text that is too
                ' long still finds the same status it would be saved as.
                StavZariadeniaNazov = Left(StavZariadeniaNazov, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tStavZariadenia), NameOf(EcoSun.Data.tStavZariadenia.Nazov), False))

                StavZariadenia = EcoSun.Data.DatoveFunkcieEcosun.GetStavZariadeniaByNazov(StavZariadeniaNazov, UOW, True)
            End If

            Dim DatumPrehliadkyStr As String = GetCellValue(sheet, i, StlpecPlanovanyTerminKalibracie)
            Dim DatumPrehliadky As Date
            ' An empty planned date, or one that starts with "-", becomes today. The
            ' inspection-date rule below treats today in a special way.
            If String.IsNullOrEmpty(DatumPrehliadkyStr) Then
                DatumPrehliadky = Now
            ElseIf Left(DatumPrehliadkyStr, 1) = "-" Then
                DatumPrehliadky = Now
            ElseIf DatumPrehliadkyStr.Length < 8 Then
                ' Short values are read as month/year. For example, "03/25" gives a slash at index
                ' 2, month "03" and year "25". The text "1.03.2025" is then parsed as 1 March
                ' 2025, and the "20" century prefix is always added.
                Dim LomitkoPozicia = DatumPrehliadkyStr.LastIndexOf("/"C)
                Dim Mesiac = Left(DatumPrehliadkyStr, LomitkoPozicia)
                Dim Rok = DatumPrehliadkyStr.Substring(LomitkoPozicia + 1)
                DatumPrehliadky = Date.Parse("1." & Mesiac & ".20" & Rok, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
            Else
                DatumPrehliadky = Date.Parse(DatumPrehliadkyStr, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
            End If

            Dim DatumNadobStr As String = GetCellValue(sheet, i, StlpecDatumNadobudnutia)
            Dim DatumNadob As Date = Nothing
            ' An empty acquisition date stays at the default Date value, and that value is stored
            ' on the device as is.
            If String.IsNullOrEmpty(DatumNadobStr) Then
            ElseIf DatumNadobStr.Length < 8 Then
                Dim LomitkoPozicia = DatumNadobStr.LastIndexOf("/"C)
                Dim Mesiac = Left(DatumNadobStr, LomitkoPozicia)
                Dim Rok = DatumNadobStr.Substring(LomitkoPozicia + 1)
                DatumNadob = Date.Parse("1." & Mesiac & ".20" & Rok, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
            Else
                DatumNadob = Date.Parse(DatumNadobStr, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
            End If

            ' The Dielec and Izolator columns feed the first and second parameter values. Each is
            ' cut to the size of the property it will be written to.
            Dim DruhyParameter As String = GetCellValue(sheet, i, StlpecDielec)
            If Not String.IsNullOrEmpty(DruhyParameter) Then
                DruhyParameter = Left(DruhyParameter, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tVtzZariadenieKalibracia), NameOf(EcoSun.Data.tVtzZariadenieKalibracia.PrvyParameter), False))
            End If

            Dim TretiParameter As String = GetCellValue(sheet, i, StlpecIzolator)
            If Not String.IsNullOrEmpty(TretiParameter) Then
                TretiParameter = Left(TretiParameter, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tVtzZariadenieKalibracia), NameOf(EcoSun.Data.tVtzZariadenieKalibracia.DruhyParameter), False))
            End If

            Dim Technik As String = GetCellValue(sheet, i, StlpecVykonal)
            If Not String.IsNullOrEmpty(Technik) Then
                Technik = Technik.Trim()
            End If
            Dim TechnikV As ObneDor.Fw.Data.tUzivatel
            ' An empty cell, "TI" or "TISR" gives the current user as the technician. Any other
            ' text is looked up as a login name. The same user is recorded on the device and on
            ' its first inspection.
            If (String.IsNullOrEmpty(Technik) = True) Or (Technik = "TI") Or (Technik = "TISR") Then
                TechnikV = oAplikaciaData.AktualnyUzivatelFromUnit(UOW)
            Else

                TechnikV = EcoSun.Data.DatoveFunkcieEcosun.GetUzivatelByLoginMeno(Technik, UOW, True)
            End If

            Dim PrideleneOsoby As EcoSun.Data.tOsoba = Nothing
            Dim ucitelInstruktorID As String = GetCellValue(sheet, i, StlpecPrideleneOsobeOSC)
            ' A personal number takes priority over the name columns. A cell with no usable
            ' digits, after Retazce.IbaCisla, assigns nobody, and the name and surname columns are
            ' not checked.
            If Not String.IsNullOrEmpty(ucitelInstruktorID) Then
                If Retazce.IbaCisla(ucitelInstruktorID).Length > 0 Then
                    PrideleneOsoby = UOW.FindObject(Of EcoSun.Data.tOsoba)(CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tOsoba.Organizacia)}=? And {NameOf(EcoSun.Data.tOsoba.OSC)}=?", Organizacia.Oid, CInt(Retazce.IbaCisla(ucitelInstruktorID))))
                End If
            Else

                Dim MenoOsoby As String = GetCellValue(sheet, i, StlpecPrideleneOsobeMeno)
                Dim PriezviskoOsoby As String = GetCellValue(sheet, i, StlpecPrideleneOsobePriezvisko)

                ' Both name and surname are needed. They are cut to their column sizes before the
                ' lookup within the organization, and a person who is not found is created in the
                ' same unit of work.
                If (Not String.IsNullOrEmpty(MenoOsoby)) AndAlso (Not String.IsNullOrEmpty(PriezviskoOsoby)) Then

                    MenoOsoby = Left(MenoOsoby, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tOsoba), NameOf(EcoSun.Data.tOsoba.Meno), False))
                    PriezviskoOsoby = Left(PriezviskoOsoby, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tOsoba), NameOf(EcoSun.Data.tOsoba.Priezvisko), False))
                    PrideleneOsoby = UOW.FindObject(Of EcoSun.Data.tOsoba)(CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tOsoba.Organizacia)}=? And {NameOf(EcoSun.Data.tOsoba.Meno)}=? And {NameOf(EcoSun.Data.tOsoba.Priezvisko)}=?", Organizacia.Oid, MenoOsoby, PriezviskoOsoby))
                    If PrideleneOsoby Is Nothing Then
                        PrideleneOsoby = New EcoSun.Data.tOsoba(UOW)
                        PrideleneOsoby.Meno = MenoOsoby
                        PrideleneOsoby.Priezvisko = PriezviskoOsoby
                        PrideleneOsoby.Organizacia = Organizacia
                    End If
                End If
            End If

            Dim Kategoria As String = GetCellValue(sheet, i, StlpecKategoria)
            Dim KategoriaV As EcoSun.Data.tKategoriaZariadenia
            ' Categories are matched by name. A new category gets the same text for both Nazov and
            ' Cislo, each cut to its own column size.
            If Not String.IsNullOrEmpty(Kategoria) Then
                Kategoria = Retazce.RemoveXtraSpaces(Kategoria)
                Kategoria = Kategoria.Trim()
                KategoriaV = UOW.FindObject(Of EcoSun.Data.tKategoriaZariadenia)(CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tKategoriaZariadenia.Nazov)}=?", Kategoria))
                If KategoriaV Is Nothing Then
                    KategoriaV = New EcoSun.Data.tKategoriaZariadenia(UOW) With {
                    .Nazov = Left(Kategoria, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tKategoriaZariadenia), NameOf(EcoSun.Data.tKategoriaZariadenia.Nazov), False)),
                    .Cislo = Left(Kategoria, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tKategoriaZariadenia), NameOf(EcoSun.Data.tKategoriaZariadenia.Cislo), False))}
                End If
            Else
                KategoriaV = Nothing
            End If

            Dim DruhMerania As String = GetCellValue(sheet, i, StlpecDruhMerania)
            Dim DruhMeraniaV As EcoSun.Data.tDruhMerania
            If Not String.IsNullOrEmpty(DruhMerania) Then
                DruhMerania = Retazce.RemoveXtraSpaces(DruhMerania)
                DruhMerania = DruhMerania.Trim()
                ' Measurement kinds are matched within the calibration kind only. Identical names
                ' under other kinds do not count.
                DruhMeraniaV = UOW.FindObject(Of EcoSun.Data.tDruhMerania)(CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tDruhMerania.DruhVtz)}=? And {NameOf(EcoSun.Data.tDruhMerania.Nazov)}=?", EcoSun.Data.EnumDruhVTZ.Kalibrácia, DruhMerania))
                If DruhMeraniaV Is Nothing Then
                    DruhMeraniaV = New EcoSun.Data.tDruhMerania(UOW) With {
                .DruhVtz = EcoSun.Data.EnumDruhVTZ.Kalibrácia,
                .Nazov = Left(DruhMerania, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tDruhMerania), NameOf(EcoSun.Data.tDruhMerania.Nazov), False))
            }
                End If
            Else
                DruhMeraniaV = Nothing
            End If

            Dim TypoveOznacenie As String
            If String.IsNullOrEmpty(StlpecTypoveOznacenie) Then
                TypoveOznacenie = Nothing
            Else
                TypoveOznacenie = GetCellValue(sheet, i, StlpecTypoveOznacenie)
            End If

            Dim SeriovyNumber As String
            If String.IsNullOrEmpty(StlpecVyrobneCislo) Then
                SeriovyNumber = Nothing
            Else
                SeriovyNumber = GetCellValue(sheet, i, StlpecVyrobneCislo).Trim()
            End If

            Dim Poznamka As String
            If String.IsNullOrEmpty(StlpecPoznamka) Then
                Poznamka = Nothing
            Else
                Poznamka = GetCellValue(sheet, i, StlpecPoznamka)
            End If

            ' Evidence number and name are cut to their column sizes before the duplicate lookup,
            ' so the lookup compares the values as they would be stored.
            EvCislo = Left(EvCislo, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tZariadenie), NameOf(EcoSun.Data.tZariadenie.EvidencneCislo), False))
            Nazov = Left(Nazov, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tZariadenie), NameOf(EcoSun.Data.tZariadenie.Nazov), False))

            ' A device counts as existing when both name and evidence number match.
            Dim VTZ_Zariadenie = UOW.FindObject(Of EcoSun.Data.tVtzZariadenieKalibracia)(CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tVtzZariadenieKalibracia.Nazov)} = ? And {NameOf(EcoSun.Data.tVtzZariadenieKalibracia.EvidencneCislo)} = ?", Nazov, EvCislo))

            If VTZ_Zariadenie Is Nothing Then
                VTZ_Zariadenie = New EcoSun.Data.tVtzZariadenieKalibracia(UOW) With {.DruhVtz = EcoSun.Data.EnumDruhVTZ.Kalibrácia, .EvidencneCislo = EvCislo, .Nazov = Nazov}
            Else
                ' Outside OUSA, an existing device is left untouched and the row is skipped. Under
                ' OUSA, the existing record is overwritten with the row's values.
                If UOW.AplikaciaDataEcoSun.SpolocneAppData.OUSA = False Then
                    Continue For
                End If
            End If

            ' From here on, the same assignments apply to both new and existing devices.
            VTZ_Zariadenie.Organizacia = Organizacia
            VTZ_Zariadenie.Nazov = Nazov
            VTZ_Zariadenie.UmiestnenieObjekt = Umiestnenie
            VTZ_Zariadenie.UmiestnenieText = UmiestnenieText
            VTZ_Zariadenie.Dodavatel = Dodavatel
            VTZ_Zariadenie.RokVyroby = RokVyroby
            VTZ_Zariadenie.Vyrobca = Vyrobca
            VTZ_Zariadenie.DatumNadobudnutia = DatumNadob
            VTZ_Zariadenie.HS = HS

            ' A Dielec value replaces the first parameter from the parameter columns, and an
            ' Izolator value replaces the second one in the same way.
            If Not String.IsNullOrEmpty(DruhyParameter) Then
                VTZ_Zariadenie.PrvyParameter = DruhyParameter
                VTZ_Zariadenie.NazovPrvehoParametra = "Dielec"
            Else
                VTZ_Zariadenie.PrvyParameter = Left(Parameter1, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tVtzZariadenieKalibracia), NameOf(EcoSun.Data.tVtzZariadenieKalibracia.PrvyParameter), False))
            End If

            If Not String.IsNullOrEmpty(TretiParameter) Then
                VTZ_Zariadenie.DruhyParameter = TretiParameter
                VTZ_Zariadenie.NazovDruhehoParametra = "Izolátor"
            Else
                VTZ_Zariadenie.DruhyParameter = Left(Parameter2, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tVtzZariadenieKalibracia), NameOf(EcoSun.Data.tVtzZariadenieKalibracia.DruhyParameter), False))
            End If

            VTZ_Zariadenie.TretiParameter = Left(Parameter3, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tVtzZariadenieKalibracia), NameOf(EcoSun.Data.tVtzZariadenieKalibracia.TretiParameter), False))
            VTZ_Zariadenie.StvrtyParameter = Left(Parameter4, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tVtzZariadenieKalibracia), NameOf(EcoSun.Data.tVtzZariadenieKalibracia.StvrtyParameter), False))
            VTZ_Zariadenie.PiatyParameter = Left(Parameter5, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tVtzZariadenieKalibracia), NameOf(EcoSun.Data.tVtzZariadenieKalibracia.PiatyParameter), False))

            VTZ_Zariadenie.NazovPrvehoParametra = PopisParameter1
            VTZ_Zariadenie.NazovDruhehoParametra = PopisParameter2
            VTZ_Zariadenie.NazovTretiehoParametra = PopisParameter3
            VTZ_Zariadenie.NazovStvrtehoParametra = PopisParameter4
            VTZ_Zariadenie.NazovPiatehoParametra = PopisParameter5

            VTZ_Zariadenie.TypCisZariadenia = TypCisZariadenia
            VTZ_Zariadenie.VyhovujePrevadzke = VyhovujePrev

            VTZ_Zariadenie.DruhMerania = DruhMeraniaV
            VTZ_Zariadenie.Kategoria = KategoriaV


            If PrideleneOsoby IsNot Nothing Then
                VTZ_Zariadenie.PrideleneOsobe = PrideleneOsoby
            End If

            ' Comparing with Nothing tests for the default Date, so an unset date never overwrites
            ' the one already on the device.
            If DatumZaradenia <> Nothing Then
                VTZ_Zariadenie.DatumZaradenia = DatumZaradenia
            End If

            ' Without a resolved group, as under OUSA, the device's current group is kept.
            If SkupinaVTZObjekt IsNot Nothing Then
                VTZ_Zariadenie.Skupina = SkupinaVTZObjekt
            End If

            ' The operation flag depends only on the status. "Vyradené" gives False and every
            ' other status gives True, replacing the value read from the VyhovujePrevadzke column.
            VTZ_Zariadenie.Stav = StavZariadenia
            If StavZariadeniaNazov = "Vyradené" Then
                VTZ_Zariadenie.VyhovujePrevadzke = False
            Else
                VTZ_Zariadenie.VyhovujePrevadzke = True
            End If

            VTZ_Zariadenie.Technik = TechnikV
            VTZ_Zariadenie.TypoveOznacenie = Left(TypoveOznacenie, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tZariadenie), NameOf(EcoSun.Data.tZariadenie.TypoveOznacenie), False))
            VTZ_Zariadenie.SerioveCislo = Left(SeriovyNumber, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tZariadenie), NameOf(EcoSun.Data.tZariadenie.SerioveCislo), False))
            VTZ_Zariadenie.Dokumentacia = DokumentaciaFile
            VTZ_Zariadenie.Popis = Left(Popis, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tZariadenie), NameOf(EcoSun.Data.tZariadenie.Popis), False))
            VTZ_Zariadenie.PopisStavu = Left(StavZariadeniaPopis, oAplikaciaData.GetMaxPropertySize(GetType(EcoSun.Data.tVtzZariadenieKalibracia), NameOf(EcoSun.Data.tVtzZariadenieKalibracia.PopisStavu), False))
            ' Assigning plain text and reading Rtf back stores the note as RTF. A Nothing note
            ' produces an empty document.
            rtb.Text = Poznamka
            VTZ_Zariadenie.Poznamka = rtb.Rtf
            Organizacia.Zariadenia.Add(VTZ_Zariadenie)

            ' Finds the calibration inspection definitions for the device's group. When there are
            ' any, they are passed to VypocetDefiniciiPrehliadokVTZ together with the device.
            Dim PrehliadkaDefinicie = New ObneDor.Fw.Data.XPCollectionSun(UOW, GetType(EcoSun.Data.tCisDefiniciePrehliadky), CriteriaOperator.Parse($"{NameOf(EcoSun.Data.tCisDefiniciePrehliadky.DruhVtz)} = ? AND {NameOf(EcoSun.Data.tCisDefiniciePrehliadky.SkupinaVtz)} = ?", EcoSun.Data.EnumDruhVTZ.Kalibrácia, SkupinaVTZObjekt))
            If PrehliadkaDefinicie.Count > 0 Then
                VypocetDefiniciiPrehliadokVTZ(UOW, PrehliadkaDefinicie, VTZ_Zariadenie, True)
            End If

            If VTZ_Zariadenie.Prehliadky IsNot Nothing Then
                If VTZ_Zariadenie.Prehliadky.Count > 0 Then
                    ' Only the first inspection in the collection is filled in as a completed
                    ' calibration.
                    Dim PrehliadkaZaznam As EcoSun.Data.tPrehliadka = VTZ_Zariadenie.Prehliadky(0)
                    ' When the planned date fell back to today and the device has an entry date,
                    ' the completed inspection is dated on the entry date.
                    If VTZ_Zariadenie.DatumZaradenia <> Nothing And DatumPrehliadky.Date = Now.Date Then
                        PrehliadkaZaznam.Datum = VTZ_Zariadenie.DatumZaradenia
                    Else
                        ' Otherwise, the planned date is treated as the next due date, and the
                        ' completed inspection is dated one interval earlier. For example,
                        ' 1.3.2025 with doba "24" gives 1.3.2023.
                        PrehliadkaZaznam.Datum = DatumPrehliadky.AddMonths(CInt(doba) * -1)
                    End If

                    PrehliadkaZaznam.Vykonal = TechnikV
                    ' A retired device's inspection is marked both as failing operation and as
                    ' retired.
                    If StavZariadeniaNazov = "Vyradené" Then
                        PrehliadkaZaznam.VyhovujePrevadzke = False
                        PrehliadkaZaznam.Vyradene = True
                    Else
                        PrehliadkaZaznam.VyhovujePrevadzke = True
                    End If

                    PrehliadkaZaznam.StavZariadenia = StavZariadenia
                    PrehliadkaZaznam.Dokoncene = True
                    ' The inspection is committed before the device is saved, so its date and
                    ' status are fixed before PrehliadkaJedna runs.
                    PrehliadkaZaznam.SaveAndCommit()
                End If
            End If

            ' PrehliadkaJedna is called with the device after its first inspection has been set.
            EcoSun.Data.DatoveFunkcieVtz.PrehliadkaJedna(VTZ_Zariadenie, Nothing)

            ' Save order is device, then organization, then the whole unit of work. Each row is
            ' committed before the next row is read.
            VTZ_Zariadenie.SaveAndCommit()
            Organizacia.Save()
            UOW.CommitChanges()
            ' Both references are cleared so the next row resolves its organization and device
            ' again.
            VTZ_Zariadenie = Nothing
            Organizacia = Nothing

        Next
        Call AplikaciaWin.SplashClose(False)
        ' Writes the contents of the Log builder to LogXlsKalibracneZariadenia.txt after the
        ' progress dialog closes.
        Call Subory.StrToFile(Retazce.StringToByteArray(Log.ToString()), "LogXlsKalibracneZariadenia.txt", False)

        ' CleanUp runs only when the loop finishes. An exception inside a row skips both it and
        ' SplashClose.
        Call CleanUp()

    End Sub


End Class

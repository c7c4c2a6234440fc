' Imports trained persons from an Excel sheet into the EcoSun data store and finds or creates the
' building, floor and placement records for equipment locations. ImportXlsSkoleneOsoby drives the
' import. It reads column letters from the xDoc configuration and walks the data rows, resolving
' the organization, person, cost centre and contact numbers for each one. It parses up to twelve
' training dates with DajDatumZTextovejBunky and calls PridajOsvedcenie once per date that is
' present. Every helper looks up a catalog record by criteria and creates it only when it is
' missing, so repeated imports reuse the same records. Option Compare Text makes the plain VB
' string comparisons here case-insensitive, so "a" = "A" is True.
Option Compare Text
Option Strict Off
Imports System
Imports System.IO.Directory
Imports System.IO.Path
Imports System.Text
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraDiagram
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes.Operations
Imports DevExpress.Xpo
Imports FinstatApi
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Globalization
Imports ObneDor.EcoSun.Data.Fenrevel

Partial Public Class ImportExcelVTZ
    Inherits ImportExcel


    ''' <summary>
    ''' Returns the IČO unchanged unless Finstat knows the company. In that case it returns "Name -
    ''' (Ico)"; for example, name X with IČO 123 gives "X - (123)".
    ''' </summary>
    Private Function NajdiDodavatela(ByVal lDodavatelICO As String, ByRef Finstat As Finstat) As String
        Dim ret As String = lDodavatelICO

        ' GetCompanyDetails returns a tuple, and only its first element (the detail result) is
        ' used; Nothing here means the fallback to the bare IČO is kept.
        Dim lFinstat As FinstatApi.DetailResult = Finstat.GetCompanyDetails(lDodavatelICO).Item1
        If lFinstat IsNot Nothing Then
            'nazov firmy je z Finstatu
            ret = String.Format("{0} - ({1})", lFinstat.Name, lFinstat.Ico)
        Else
            'uvedieme iba ICO
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Splits an office code into a building, returned through in_Budova, and a floor string,
    ''' returned as the result. Example: "BS12" gives building "B" and floor "-" plus the first
    ''' character of IbaCisla("12"); "A105" gives building "A5". The code needs at least two
    ''' characters, because Substring(1, 1) runs for every input.
    ''' </summary>
    Private Shared Function DajBudovuPoschodieZKancelarie(ByRef uow As UnitOfWorkEcoSun, ByVal lKancelaria As String, ByRef in_Budova As tUmiestnenieBudova) As String
        Dim Poschodie As String = String.Empty
        Dim BudovaCislema = String.Empty
        Dim lSmer As Integer

        ' A building is derived only when the code starts with a non-digit; otherwise in_Budova is
        ' left exactly as the caller passed it.
        If Not IsNumeric(Left(lKancelaria, 1)) Then
            BudovaCislema = (Left(lKancelaria, 1))
            ' Buildings starting with A are told apart by the last character of the code, so
            ' "A105" and "A203" map to "A5" and "A3". Because of Option Compare Text, a lower-case
            ' "a" also matches.
            If BudovaCislema = "A" Then
                BudovaCislema &= Right(lKancelaria, 1)
            End If

            ' A missing building is created and committed at once, so the next office code in the
            ' same import finds it instead of creating a duplicate.
            in_Budova = uow.FindObject(Of tUmiestnenieBudova)(CriteriaOperator.Parse($"{NameOf(tUmiestnenieBudova.Cislo)}=?", BudovaCislema))
            If in_Budova Is Nothing Then
                in_Budova = New tUmiestnenieBudova(uow)
                in_Budova.Cislo = BudovaCislema
                in_Budova.Nazov = $"Blok {BudovaCislema}"
                CType(in_Budova, XPObjectObneDor).SaveAndCommit()
            End If
        End If

        lSmer = 1
        ' A second character of "S" marks a basement: the floor digit is then read from the third
        ' character onward and gets a minus sign.
        If lKancelaria.Substring(1, 1).ToUpper = "S" Then
            lSmer = -1
        End If

        If lSmer < 0 Then
            Poschodie = "-" & Left(IbaCisla(lKancelaria.Substring(2).Trim), 1)
        Else
            Poschodie = Left(IbaCisla(lKancelaria.Substring(1).Trim), 1)
        End If

        Return Poschodie
    End Function

    ''' <summary>
    ''' Finds or builds the placement for a piece of equipment and also hands back the object-kind
    ''' and environment catalog records through ByRef. Returns Nothing only when both the placement
    ''' text and the office code are empty. The OUSA setting switches between office-based matching
    ''' with a building and floor, and matching by placement text alone.
    ''' </summary>
    Private Shared Function UmiestnenieZariadenia(ByVal in_Umiestnenie As String, ByRef DruhObjektu As tDruhObjektu, ByRef VplyvProstredia As tVplyvProstredia, ByRef Uow As UnitOfWorkEcoSun,
                                                  ByRef org As tOrganizacia, ByVal HS As tHS,
                                                  ByVal lKancelaria As String) As tUmiestnenie
        UmiestnenieZariadenia = Nothing

        If String.IsNullOrEmpty(in_Umiestnenie) AndAlso String.IsNullOrEmpty(lKancelaria) Then
            Return UmiestnenieZariadenia
        End If

        ' Extra spaces are collapsed and trimmed before the placement text is used as a Popis
        ' lookup key, so "Hala  1 " and "Hala 1" match the same record.
        in_Umiestnenie = RemoveXtraSpaces(in_Umiestnenie)
        in_Umiestnenie = in_Umiestnenie.Trim()

        Dim Poschodie As String = String.Empty
        Dim Budova As tUmiestnenieBudova = Nothing
        Dim lPoschodie As tUmiestneniePoschodie = Nothing

        ' In OUSA mode, a placement is searched for only when a cost centre is given. With no cost
        ' centre, UmiestnenieZariadenia stays Nothing and a new placement is created below on
        ' every call.
        If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.OUSA Then
            If HS IsNot Nothing Then
                If Not String.IsNullOrEmpty(lKancelaria) Then
                    If HS.Skupina IsNot Nothing Then
                        ' When the cost centre has a group, the placement must match the
                        ' organization, the group name as Popis, and the office; without a group,
                        ' the organization and office are enough.
                        UmiestnenieZariadenia = Uow.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse($"{NameOf(tUmiestnenie.Organizacia)}=? And {NameOf(tUmiestnenie.Popis)}=? And {NameOf(tUmiestnenie.Kancelaria)}=?", org.Oid, HS.Skupina.Nazov, lKancelaria))
                    Else
                        UmiestnenieZariadenia = Uow.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse($"{NameOf(tUmiestnenie.Organizacia)}=? And {NameOf(tUmiestnenie.Kancelaria)}=?", org.Oid, lKancelaria))
                    End If

                    ' The building and floor are derived even when an existing placement was
                    ' found, but they are written only onto a newly created placement; an existing
                    ' one keeps its own values.
                    Poschodie = DajBudovuPoschodieZKancelarie(Uow, lKancelaria, Budova)
                    ' Floors are shared catalog rows keyed only by their number string, not per
                    ' building, so "2" in two different buildings resolves to one record.
                    lPoschodie = Uow.FindObject(Of tUmiestneniePoschodie)(CriteriaOperator.Parse($"{NameOf(tUmiestneniePoschodie.Cislo)}=?", Poschodie))
                    If lPoschodie Is Nothing Then
                        lPoschodie = New tUmiestneniePoschodie(Uow) With {.Cislo = Poschodie}

                        ' The display name follows the sign of the floor string: "-1" becomes
                        ' "Suterén -1", "0" becomes "Prízemie", and "3" becomes "Poschodie 3".
                        If Left(Poschodie, 1) = "-" Then
                            lPoschodie.Nazov = $"Suterén {Poschodie}"
                        ElseIf Poschodie.ToInteger() = 0 Then
                            lPoschodie.Nazov = $"Prízemie"
                        Else
                            lPoschodie.Nazov = $"Poschodie {Poschodie}"
                        End If
                        CType(lPoschodie, XPObjectObneDor).SaveAndCommit()
                    End If
                Else
                    ' A cost centre without an office code matches on the organization and the
                    ' group name only.
                    UmiestnenieZariadenia = Uow.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse($"{NameOf(tUmiestnenie.Organizacia)}=? And {NameOf(tUmiestnenie.Popis)}=?", org.Oid, HS.Skupina.Nazov))
                End If
            End If

            ' A new placement takes the group name as its description when there is one, otherwise
            ' the office code, so it can be found again by the lookups above.
            If UmiestnenieZariadenia Is Nothing Then
                UmiestnenieZariadenia = New tUmiestnenie(Uow)
                UmiestnenieZariadenia.Organizacia = org
                If HS?.Skupina IsNot Nothing Then
                    UmiestnenieZariadenia.Popis = HS.Skupina.Nazov
                Else
                    UmiestnenieZariadenia.Popis = lKancelaria
                End If
                UmiestnenieZariadenia.Kancelaria = lKancelaria
                UmiestnenieZariadenia.UmiestnenieBudova = Budova
                UmiestnenieZariadenia.Poschodie = Poschodie
                UmiestnenieZariadenia.UmiestneniePoschodie = lPoschodie
            End If
        Else
            ' Outside OUSA mode, the placement is keyed by the organization object and the
            ' normalized placement text. New ones get the A_OSTATNE equipment kind.
            UmiestnenieZariadenia = Uow.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse("Organizacia=? AND Popis=?", org, in_Umiestnenie))
            If UmiestnenieZariadenia Is Nothing Then
                UmiestnenieZariadenia = New tUmiestnenie(Uow) With {.Popis = in_Umiestnenie, .DruhVtz = EnumDruhVTZ.A_OSTATNE, .Organizacia = org}
            End If
        End If

        'ulica, mesto, PSC a stat organizacie zo Sidla
        If org.PostovaAdresa IsNot Nothing Then
            ' The postal address of the organization is copied onto both found and new placements
            ' on every call, overwriting any address typed on the placement.
            UmiestnenieZariadenia.Ulica = org.PostovaAdresa.Ulica
            UmiestnenieZariadenia.Mesto = org.PostovaAdresa.Mesto
            UmiestnenieZariadenia.PSC = org.PostovaAdresa.PSC
            UmiestnenieZariadenia.Stat = org.PostovaAdresa.Stat
        End If

        'odtialto dole nechac!!!
        DruhObjektu = Uow.FindObject(Of tDruhObjektu)(CriteriaOperator.Parse("KodObjektu = ?", "A"))
        ' The object kind with code "A" is created once with a 60-month interval and committed,
        ' then attached to every placement this method returns.
        If DruhObjektu Is Nothing Then
            DruhObjektu = New tDruhObjektu(Uow)
            DruhObjektu.KodObjektu = "A"
            DruhObjektu.Nazov = "Murovaná obytná a kancelárska budova"
            DruhObjektu.Interval = 60

            CType(DruhObjektu, XPObjectObneDor).SaveAndCommit()
        End If
        UmiestnenieZariadenia.DruhObjektu = DruhObjektu

        ' The environment influence "AA5" follows the same find-or-create rule and is likewise
        ' attached to every returned placement.
        VplyvProstredia = Uow.FindObject(Of tVplyvProstredia)(CriteriaOperator.Parse("Kod = ?", "AA5"))
        If VplyvProstredia Is Nothing Then
            VplyvProstredia = New tVplyvProstredia(Uow) With {.Kod = "AA5", .Nazov = "normálne", .Interval = 60}

            CType(VplyvProstredia, XPObjectObneDor).SaveAndCommit()
        End If
        UmiestnenieZariadenia.VplyvProstredia = VplyvProstredia

        ' This flag is forced to False on every call, including for existing placements.
        UmiestnenieZariadenia.ZdravotnickeZariadenie = False

        ' The placement is saved and committed before it is returned as the function result.
        CType(UmiestnenieZariadenia, XPObjectObneDor).SaveAndCommit()
    End Function

    ''' <summary>
    ''' Parses a cell with Slovak date rules (day.month.year). An empty cell returns Nothing, which
    ''' for DateTime is DateTime.MinValue. Text that cannot be parsed throws here, because this
    ''' method has no catch, unlike DajDatumZTextovejBunky.
    ''' </summary>
    Private Function DajDatumZDatumovejBunky(lRiadok As Integer, colDatumSkolenia As String) As DateTime
        Dim lHodnota As String = GetCellValue(sheet, lRiadok, colDatumSkolenia)
        If String.IsNullOrEmpty(lHodnota) Then
            Return Nothing
        End If

        Return DateTime.Parse(lHodnota, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
    End Function

    ''' <summary>
    ''' Parses a training-date cell that may hold free text. Empty input and unparseable input both
    ''' come back as DateTime.MinValue; the caller reads that value as "no training". Unparseable
    ''' text is also written to the import log together with its row and column.
    ''' </summary>
    Private Function DajDatumZTextovejBunky(lRiadok As Integer, colDatumSkolenia As String) As DateTime
        Dim lHodnota As String = GetCellValue(sheet, lRiadok, colDatumSkolenia)
        If String.IsNullOrEmpty(lHodnota) Then
            Return Nothing
        End If

        ' One trailing "." or ":" is removed first, so "12.3.2021." parses as 12.3.2021 and
        ' "2019." becomes the four-character year case.
        If lHodnota.EndsWith(".") Or lHodnota.EndsWith(":") Then
            lHodnota = lHodnota.Substring(0, lHodnota.Length - 1)
        End If
        ' A four-character value is taken as a bare year and mapped to 1 January, so "2019" gives
        ' 1.1.2019. This conversion runs before the Try, so only the DateTime.Parse below is
        ' caught.
        If lHodnota.Length = 4 Then
            Return New DateTime(CType(lHodnota, Integer), 1, 1)
        End If

        Try
            Return DateTime.Parse(lHodnota, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
        Catch ex As Exception
            zapisLogovyRiadok($"&CNa riadku {lRiadok}. Chybný formát dátumu v stĺpci :{colDatumSkolenia} - {lHodnota}")
        End Try
    End Function

    ''' <summary>
    ''' Records one completed training for a person. It first makes sure the chain of catalog
    ''' records exists: the training definition, the "Opakované školenie" kind, the link between
    ''' definition and kind carrying the interval in months, and the "ZAM" permission group. It then
    ''' creates the person's certificate for that definition if the person has none. When the
    ''' certificate already exists, only its description is refreshed; its dates are left unchanged.
    ''' </summary>
    Private Sub PridajOsvedcenie(uow As UnitOfWorkEcoSun, lOsoba As tOsoba, datumSkolenia As DateTime, cisloOsvedcenia As String,
                                nazovSkolenia As String, skratkaSkolenia As String, intervalSkolenia As Integer)
        Dim lDefiniciaSkolenia As tCisDefiniciaSkolenia
        Dim def = uow.FindObject(GetType(tCisDefiniciaSkolenia), CriteriaOperator.Parse("Nazov = ?", nazovSkolenia))
        If def Is Nothing Then
            ' A definition created here is marked as a non-VTZ training, and its short name is the
            ' same text as its name.
            lDefiniciaSkolenia = New tCisDefiniciaSkolenia(uow) With {.SkolenieVtz = False, .Nazov = nazovSkolenia, .Skratka = skratkaSkolenia}
            CType(lDefiniciaSkolenia, XPObjectObneDor).SaveAndCommit()
        Else
            lDefiniciaSkolenia = CType(def, tCisDefiniciaSkolenia)
        End If

        Dim druhSkolenia As tDruhSkolenia
        Dim najdenyDruhSkolenia = uow.FindObject(GetType(tDruhSkolenia), CriteriaOperator.Parse("Nazov = ?", "Opakované školenie"))
        If najdenyDruhSkolenia Is Nothing Then
            druhSkolenia = New tDruhSkolenia(uow) With {.Nazov = "Opakované školenie"}
            druhSkolenia.Save()
            uow.CommitChanges()
        Else
            druhSkolenia = CType(najdenyDruhSkolenia, tDruhSkolenia)
        End If

        ' The interval is stored only when this link is first created. Later imports read the
        ' stored DefSkoleniaDruh.Interval, so a changed intervalSkolenia argument has no effect
        ' once the link exists.
        Dim DefSkoleniaDruh As tCisDefSkoleniaDruh =
                uow.FindObject(Of tCisDefSkoleniaDruh)(CriteriaOperator.Parse($"{NameOf(tCisDefSkoleniaDruh.DefiniciaSkolenia)} = ?", lDefiniciaSkolenia.Oid))
        If DefSkoleniaDruh Is Nothing Then
            DefSkoleniaDruh = New tCisDefSkoleniaDruh(uow) With {.DefiniciaSkolenia = lDefiniciaSkolenia, .DruhSkolenia = druhSkolenia, .Interval = intervalSkolenia}
            CType(DefSkoleniaDruh, XPObjectObneDor).SaveAndCommit()
        End If

        ' The permission group is matched on code, name and definition together, so each training
        ' definition gets its own "ZAM" group.
        Dim lSkupinaOpravnenia As tCisDefSkoleniaSkupina =
                uow.FindObject(Of tCisDefSkoleniaSkupina)(CriteriaOperator.Parse($"{NameOf(tCisDefSkoleniaSkupina.Kod)} = ? AND " &
                                                                                 $"{NameOf(tCisDefSkoleniaSkupina.Nazov)} = ? AND " &
                                                                                 $"{NameOf(tCisDefSkoleniaSkupina.DefiniciaSkolenia)} = ?", "ZAM", "Zamestnanci", lDefiniciaSkolenia.Oid))
        If lSkupinaOpravnenia Is Nothing Then
            lSkupinaOpravnenia = New tCisDefSkoleniaSkupina(uow) With {.Kod = "ZAM", .Nazov = "Zamestnanci", .DefiniciaSkolenia = lDefiniciaSkolenia}
            CType(lSkupinaOpravnenia, XPObjectObneDor).SaveAndCommit()
        End If


        ' Hľadanie alebo vytvorenie osvedčenia osoby
        Dim lOsvedcenieOsoba As tOsvedcenieOsoba =
            uow.FindObject(Of tOsvedcenieOsoba)(CriteriaOperator.Parse($"{NameOf(tOsvedcenieOsoba.Osoba)}=? AND {NameOf(tOsvedcenieOsoba.OpakovaneSkolenie)}=?", lOsoba, lDefiniciaSkolenia))
        ' Certificates are unique per person and training definition. The dates and the permission
        ' below are set only when the certificate is new.
        If lOsvedcenieOsoba Is Nothing Then
            ' Vytvorenie nového osvedčenia osoby
            lOsvedcenieOsoba = New tOsvedcenieOsoba(uow) With {.Osoba = lOsoba, .Cislo = cisloOsvedcenia, .OpakovaneSkolenie = lDefiniciaSkolenia}

            Dim lDruhSkoleniaOsoba As tDruhSkoleniaOsoba =
                    uow.FindObject(Of tDruhSkoleniaOsoba)(CriteriaOperator.Parse($"{NameOf(tDruhSkoleniaOsoba.DruhSkolenia)}=? And {NameOf(tDruhSkoleniaOsoba.OsvedcenieOsoba)}=?", druhSkolenia, lOsvedcenieOsoba))
            If lDruhSkoleniaOsoba Is Nothing Then
                lDruhSkoleniaOsoba = New tDruhSkoleniaOsoba(uow) With {.DruhSkolenia = druhSkolenia, .OsvedcenieOsoba = lOsvedcenieOsoba}
            End If

            If lDruhSkoleniaOsoba IsNot Nothing Then
                lDruhSkoleniaOsoba.DatumPoslednehoSkolenia = datumSkolenia
                If DefSkoleniaDruh.Interval <> 0 Then
                    ' The next training date is the training date plus the stored interval in
                    ' months; for example, 15.3.2022 with 24 months gives 15.3.2024. An interval
                    ' of 0 means no repeat date.
                    lDruhSkoleniaOsoba.DatumNasledujucehoSkolenia = datumSkolenia.AddMonths(DefSkoleniaDruh.Interval)
                Else
                    lDruhSkoleniaOsoba.DatumNasledujucehoSkolenia = Nothing
                End If
                ' The person's organization at import time is kept on the training record, so a
                ' later change of employer does not rewrite history.
                lDruhSkoleniaOsoba.OrganizaciaVCaseSkolenia = lOsoba.Organizacia

                CType(lDruhSkoleniaOsoba, XPObjectObneDor).SaveAndCommit()
            End If

            Dim lSkupinaOpravneniaOsoba As tSkupinaOpravneniaOsoba =
                    uow.FindObject(Of tSkupinaOpravneniaOsoba)(CriteriaOperator.Parse($"{NameOf(tSkupinaOpravneniaOsoba.SkupinaOpravnenia)}=? And " &
                                                                                      $"{NameOf(tSkupinaOpravneniaOsoba.OsvedcenieOsoba)}=?", lSkupinaOpravnenia, lOsvedcenieOsoba))
            If lSkupinaOpravneniaOsoba Is Nothing Then
                lSkupinaOpravneniaOsoba = New tSkupinaOpravneniaOsoba(uow) With {.SkupinaOpravnenia = lSkupinaOpravnenia, .OsvedcenieOsoba = lOsvedcenieOsoba,
                                                                                 .MaOpravnenie = True, .Datum = datumSkolenia.AddMonths(DefSkoleniaDruh.Interval)}
                CType(lSkupinaOpravneniaOsoba, XPObjectObneDor).SaveAndCommit()
            Else
                lSkupinaOpravneniaOsoba.MaOpravnenie = True
                lSkupinaOpravneniaOsoba.Datum = datumSkolenia.AddMonths(DefSkoleniaDruh.Interval)
            End If

            ' The new certificate is added to the person's collection so it is saved together with
            ' the person when the row is committed.
            lOsoba.OsvedcenieOsoba.Add(lOsvedcenieOsoba)
        End If

        ' Runs for both new and existing certificates, so every import stamps today's date into
        ' the description.
        lOsvedcenieOsoba.Popis = "Importované dňa " & Date.Today.ToString("dd.MM.yyyy")
        CType(lOsvedcenieOsoba, XPObjectObneDor).SaveAndCommit()
    End Sub

    ''' <summary>
    ''' Imports trained persons from the chosen workbook after the user confirms. Each row is
    ''' committed on its own. Rows whose organization cannot be found are collected and written to a
    ''' text file at the end.
    ''' </summary>
    Private Sub ImportXlsSkoleneOsoby(openFileDialog As OpenFileDialog)
        If Not Info.Yn("Importovať školené osoby zo súboru:", openFileDialog.FileName) Then
            Exit Sub
        End If

        Dim SheetName As String = "ImportXLS/SkoleneOsoby/"
        Dim ColumnsName As String = $"{SheetName}Stlpce/"
        ' SetSheet opens the workbook and selects the sheet that the configuration under
        ' ImportXLS/SkoleneOsoby describes; the import stops if that fails.
        If Not SetSheet(openFileDialog, SheetName, False) Then
            Exit Sub
        End If

        Dim PocetRiadkov As Integer = SheetPocetRiadkov()
        ' Large sheets are capped by the configured MaxPocetZaznamov, counted from sheet row 1.
        ' Example: 1500 rows, a cap of 800 and a first data row of 3 give 798 data rows, so the
        ' loop covers rows 3 to 800.
        If PocetRiadkov > 1000 Then
            PocetRiadkov = CType(GetNodeValue(xDoc, SheetName, "MaxPocetZaznamov"), Integer)
        End If
        Dim PrvyRiadokDat As Integer = CType(GetNodeValue(xDoc, SheetName, "PrvyRiadokDat"), Integer)
        ' Header rows are removed from the count. For example, 50 rows with data starting at row 3
        ' leave 48, and the loop below runs over rows 3 to 50.
        PocetRiadkov -= (PrvyRiadokDat - 1)

        'cislo stlpcov
        Dim colIdOrganizacie As String = GetNodeValue(xDoc, ColumnsName, "IdOrganizacie")
        Dim colPobocka As String = GetNodeValue(xDoc, ColumnsName, "Pobocka")
        Dim colMeno As String = GetNodeValue(xDoc, ColumnsName, "Meno")
        Dim colPriezvisko As String = GetNodeValue(xDoc, ColumnsName, "Priezvisko")
        Dim colTelefon As String = GetNodeValue(xDoc, ColumnsName, "Telefon")
        Dim colMobil As String = GetNodeValue(xDoc, ColumnsName, "Mobil")
        Dim colFax As String = GetNodeValue(xDoc, ColumnsName, "Fax")
        Dim colMail As String = GetNodeValue(xDoc, ColumnsName, "Mail")
        Dim colPoznamka As String = GetNodeValue(xDoc, ColumnsName, "Poznamka")
        Dim colFunkcia As String = GetNodeValue(xDoc, ColumnsName, "Funkcia")
        Dim colStredisko As String = GetNodeValue(xDoc, ColumnsName, "Stredisko")

        ' The twelve date columns map in order to the fixed trainings passed to PridajOsvedcenie
        ' further down, from BOZP through "Referent. motor.voz.".
        Dim colCisloOsvedcenia As String = GetNodeValue(xDoc, ColumnsName, "CisloOsvedcenia")
        Dim colDatumSkolenia1 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia1")
        Dim colDatumSkolenia2 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia2")
        Dim colDatumSkolenia3 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia3")
        Dim colDatumSkolenia4 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia4")
        Dim colDatumSkolenia5 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia5")
        Dim colDatumSkolenia6 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia6")
        Dim colDatumSkolenia7 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia7")
        Dim colDatumSkolenia8 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia8")
        Dim colDatumSkolenia9 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia9")
        Dim colDatumSkolenia10 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia10")
        Dim colDatumSkolenia11 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia11")
        Dim colDatumSkolenia12 As String = GetNodeValue(xDoc, ColumnsName, "DatumSkolenia12")


        Dim lOrgId As String
        Dim lOrganizacia As String = String.Empty
        Dim lMeno As String
        Dim lPriezvisko As String
        Dim lTelefon As String
        Dim lMobil As String
        Dim lFax As String
        Dim lMail As String
        Dim lPoznamka As String
        Dim lFunkcia As String
        Dim limportStredisko As String
        Dim HS As tHS = Nothing
        Dim lCisloOsvedcenia As String
        Dim lDatumSkolenia1 As DateTime
        Dim lDatumSkolenia2 As DateTime
        Dim lDatumSkolenia3 As DateTime
        Dim lDatumSkolenia4 As DateTime
        Dim lDatumSkolenia5 As DateTime
        Dim lDatumSkolenia6 As DateTime
        Dim lDatumSkolenia7 As DateTime
        Dim lDatumSkolenia8 As DateTime
        Dim lDatumSkolenia9 As DateTime
        Dim lDatumSkolenia10 As DateTime
        Dim lDatumSkolenia11 As DateTime
        Dim lDatumSkolenia12 As DateTime

        ' The RichTextBox is used only to turn the plain note text into RTF for the Poznamka
        ' field.
        Dim RTFformatter As New RichTextBox
        Dim lDodavatel As tOrganizacia
        Dim lVlastnaOrganizacia As tOrganizacia
        Dim lOsoba As tOsoba
        Dim lNeimportovaneOsoby As New Text.StringBuilder

        ' One unit of work serves the whole import. It is committed once per row, so a failure in
        ' a later row leaves the earlier rows stored.
        Dim Uow As New UnitOfWorkEcoSun(oAplikaciaData)
        Uow.WriteLog = False
        ' aby sa dali pridavat exceptions
        AplikaciaWin.SplashInit(PocetRiadkov, MLString.ml_string(2308, "Import dát z Excelu"), "Školené osoby", String.Empty, True, False)

        For lRiadok As Integer = PrvyRiadokDat To PrvyRiadokDat + PocetRiadkov - 1
            lOrgId = GetCellValue(sheet, lRiadok, colIdOrganizacie)
            Dim lOrgHodnota As String
            Dim lOrgUpresnecenie As String
            ' An empty organization ID means the configured own organization, which is looked up
            ' by name. lOrganizacia lives outside the loop, so when no own organization is set it
            ' keeps its previous value.
            If String.IsNullOrEmpty(lOrgId) Then
                'organizacia je vlastna
                lVlastnaOrganizacia = oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia
                If lVlastnaOrganizacia IsNot Nothing Then
                    lOrganizacia = lVlastnaOrganizacia.Nazov
                End If
                lOrgHodnota = lOrganizacia
                lOrgUpresnecenie = "Nazov=?"
            Else
                lOrgHodnota = lOrgId
                lOrgUpresnecenie = "IdOrganizacie=?"
            End If
            lMeno = VratHodnotuZVyrazu(sheet, lRiadok, colMeno)
            lPriezvisko = VratHodnotuZVyrazu(sheet, lRiadok, colPriezvisko)

            Dim lPobocka As String = GetCellValue(sheet, lRiadok, colPobocka)

            ' The criteria text and its single parameter come from the branch above: either Nazov
            ' or IdOrganizacie.
            lDodavatel = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(lOrgUpresnecenie, lOrgHodnota))
            ' Rows with an unknown organization are skipped entirely. Their ID and surname go to
            ' the list that is written to LogXlsNeimportovaneOsoby.txt.
            If lDodavatel Is Nothing Then
                lNeimportovaneOsoby.AppendLine($"{lOrgId}, {lPriezvisko}")
                'chyba udaj o dodavatelovi
                Continue For
            Else
                AplikaciaWin.SplashUpdate(String.Format(MLString.ml_string(2314, "Priezvisko: {0}"), lPriezvisko), String.Empty, lRiadok, False)
            End If

            lPoznamka = GetCellValue(sheet, lRiadok, colPoznamka)

            lTelefon = GetCellValue(sheet, lRiadok, colTelefon)
            lMail = GetCellValue(sheet, lRiadok, colMail)
            lMobil = GetCellValue(sheet, lRiadok, colMobil)
            lFax = GetCellValue(sheet, lRiadok, colFax)
            lFunkcia = GetCellValue(sheet, lRiadok, colFunkcia)

            limportStredisko = GetCellValue(sheet, lRiadok, colStredisko)
            ' The cost centre is reset for each row so that one row's centre never carries over to
            ' the next.
            HS = Nothing
            If Not String.IsNullOrEmpty(limportStredisko) Then
                ' A missing cost centre is created with Save only; it is stored by the per-row
                ' CommitChanges below.
                HS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", limportStredisko))
                If HS Is Nothing Then
                    HS = New tHS(Uow) With {.Cislo = limportStredisko}
                    CType(HS, XPObjectObneDor).Save()
                End If
            End If

            lCisloOsvedcenia = GetCellValue(sheet, lRiadok, colCisloOsvedcenia)

            lDatumSkolenia1 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia1)
            lDatumSkolenia2 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia2)
            lDatumSkolenia3 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia3)
            lDatumSkolenia4 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia4)
            lDatumSkolenia5 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia5)
            lDatumSkolenia6 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia6)
            lDatumSkolenia7 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia7)
            lDatumSkolenia8 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia8)
            lDatumSkolenia9 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia9)
            lDatumSkolenia10 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia10)
            lDatumSkolenia11 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia11)
            lDatumSkolenia12 = DajDatumZTextovejBunky(lRiadok, colDatumSkolenia12)

            'treba osetrit aby sa do stlpcov nervhilo viac
            lMeno = Left(lMeno, oAplikaciaData.GetMaxPropertySize(GetType(tOsoba), NameOf(tOsoba.Meno), False))
            lPriezvisko = Left(lPriezvisko, oAplikaciaData.GetMaxPropertySize(GetType(tOsoba), NameOf(tOsoba.Priezvisko), False))

            ' Persons are matched by first name and surname alone, across all organizations. The
            ' organization is set only on newly created persons, so an existing person keeps their
            ' current organization.
            lOsoba = Uow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{NameOf(tOsoba.Meno)}=? And {NameOf(tOsoba.Priezvisko)}=?", lMeno, lPriezvisko))
            If lOsoba Is Nothing Then
                lOsoba = New tOsoba(Uow)
                lOsoba.Meno = lMeno
                lOsoba.Priezvisko = lPriezvisko
                lOsoba.Organizacia = lDodavatel
            End If
            ' The function title is overwritten on every import, even with an empty cell, while
            ' the cost centre is replaced only when the row gives one.
            lOsoba.Funkcia = Left(lFunkcia, oAplikaciaData.GetMaxPropertySize(GetType(tOsoba), NameOf(tOsoba.Funkcia), False))
            If HS IsNot Nothing Then
                lOsoba.HS = HS
            End If

            RTFformatter.Text = lPoznamka
            lOsoba.Poznamka = RTFformatter.Rtf

            ' Each contact value is cut to the maximum stored length of tKomunikacneCislo.Cislo
            ' before being handed to AddCislo together with its number type.
            DatoveFunkcieEcosun.AddCislo(lOsoba, Uow, Left(lTelefon, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), NameOf(tKomunikacneCislo.Cislo), False)), eTypCisla.Telefón)
            DatoveFunkcieEcosun.AddCislo(lOsoba, Uow, Left(lMobil, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), NameOf(tKomunikacneCislo.Cislo), False)), eTypCisla.Mobil)
            DatoveFunkcieEcosun.AddCislo(lOsoba, Uow, Left(lFax, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), NameOf(tKomunikacneCislo.Cislo), False)), eTypCisla.Fax)
            DatoveFunkcieEcosun.AddCislo(lOsoba, Uow, Left(lMail, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), NameOf(tKomunikacneCislo.Cislo), False)), eTypCisla.Mail)

            lOsoba.OsobaJeSkolena = True

            ' Comparing with Nothing tests for DateTime.MinValue, so empty or unparseable date
            ' cells add no certificate. Each call passes the training name, its short name and the
            ' repeat interval in months.
            If lDatumSkolenia1 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia1, lCisloOsvedcenia, "BOZP", "BOZP", 24)
            End If

            If lDatumSkolenia2 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia2, lCisloOsvedcenia, "Protipožiarna ochrana", "Protipožiarna ochrana", 24)
            End If

            If lDatumSkolenia3 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia3, lCisloOsvedcenia, "Protipožiarne HLIADKY", "Protipožiarne HLIADKY", 12)
            End If

            If lDatumSkolenia4 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia4, lCisloOsvedcenia, "Kuričský kurz", "Kuričský kurz", 60)
            End If

            If lDatumSkolenia5 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia5, lCisloOsvedcenia, "Tlakové nádoby", "Tlakové nádoby", 36)
            End If

            If lDatumSkolenia6 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia6, lCisloOsvedcenia, "Obsluha VTZ", "Obsluha VTZ", 24)
            End If

            If lDatumSkolenia7 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia7, lCisloOsvedcenia, "Obsluha VZV", "Obsluha VZV", 12)
            End If

            If lDatumSkolenia8 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia8, lCisloOsvedcenia, "Školenie systému kvality", "Školenie systému kvality", 12)
            End If

            If lDatumSkolenia9 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia9, lCisloOsvedcenia, "Prvá pomoc", "Prvá pomoc", 24)
            End If

            If lDatumSkolenia10 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia10, lCisloOsvedcenia, "Školenie EPS", "Školenie EPS", 36)
            End If
            If lDatumSkolenia11 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia11, lCisloOsvedcenia, "Práce vo výškach", "Práce vo výškach", 24)
            End If

            If lDatumSkolenia12 <> Nothing Then
                PridajOsvedcenie(Uow, lOsoba, lDatumSkolenia12, lCisloOsvedcenia, "Referent. motor.voz.", "Referent. motor.voz.", 24)
            End If


            ' Committing here stores the person, their contacts, the new cost centre and the
            ' certificate collection for this row before the next row is read.
            Uow.CommitChanges()
            lOsoba = Nothing
            lDodavatel = Nothing
        Next lRiadok

        ' The list of skipped rows is written to LogXlsNeimportovaneOsoby.txt after all rows have
        ' been processed.
        Subory.StrToFile(StringToByteArray(lNeimportovaneOsoby.ToString), "LogXlsNeimportovaneOsoby.txt", False)

        Me.CleanUp()

    End Sub
End Class

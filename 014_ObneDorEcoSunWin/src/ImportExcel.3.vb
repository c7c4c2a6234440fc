' Imports spreadsheet rows into persisted records: work entries tied to a case file and a user,
' and devices tied to an organization. It also holds helpers that build an inspection for a device
' and parse priorities and dates. Each import first passes Otazocka and SetSheet. It then reads
' its row range and column letters from xDoc under a sheet-specific node, and walks the rows with
' GetCellValue on sheet. Each row is written through one UnitOfWorkEcoSun and committed before the
' next row, so rows already committed stay stored if a later row fails. Option Compare Text makes
' the = and Select Case string comparisons case-insensitive, but it does not affect Dictionary
' keys or database criteria.
Option Compare Text

Imports DevExpress.Spreadsheet
Imports DevExpress.XtraScheduler
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Text.RegularExpressions
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel

Partial Public Class ImportExcel

    Inherits ImportXlsDX

    ''' <summary>
    ''' Import Buknacka Cas a termin UvZr
    ''' </summary>
    ''' <param name="openFileDialog"></param>
    ''' <remarks></remarks>
    Private Sub ImportXLSPrace_WelnedorCTT(ByVal openFileDialog As OpenFileDialog)
        Dim lList As String = "ImportXLS/Praca/"
        Dim lStlpce As String = $"{lList}Stlpce/"
        ' The import stops without touching data when Otazocka returns False, and again when
        ' SetSheet fails.
        If Not Otazocka(openFileDialog, MLString.ml_string(1316, "Práce")) Then
            Exit Sub
        End If
        If SetSheet(openFileDialog, lList) = False Then
            Return
        End If

        ' GetNodeValue results are implicitly converted to Integer here; the values in the Stlpce
        ' node below are column letters used to address cells.
        Dim lPocetLogov As Integer = GetNodeValue(xDoc, lList, "MaxPocetZaznamov")
        Dim lPrvyRiadokDat As Integer = GetNodeValue(xDoc, lList, "PrvyRiadokDat")
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        Dim swLog As New IO.StringWriter
        ' Counts, per case number, how many rows referenced a case that does not exist; it feeds
        ' the second log written at the end.
        Dim lSpisneCislaNenajdene As New Dictionary(Of String, Integer)
        Dim lPraca As tPraca
        Dim lZaciatokDatum As String = GetNodeValue(xDoc, lStlpce, "ZaciatokDatum")
        Dim lZaciatokCas As String = GetNodeValue(xDoc, lStlpce, "ZaciatokCas")
        Dim lKoniecDatum As String = GetNodeValue(xDoc, lStlpce, "KoniecDatum")
        Dim lKoniecCas As String = GetNodeValue(xDoc, lStlpce, "KoniecCas")
        Dim lPopisPrace As String = GetNodeValue(xDoc, lStlpce, "PopisPrace")
        Dim lPripad As String = GetNodeValue(xDoc, lStlpce, "Pripad")
        Dim lMeno As String = GetNodeValue(xDoc, lStlpce, "VykonalUzivatel")
        Dim lSadzba As String = GetNodeValue(xDoc, lStlpce, "SadzbaUzivatel")

        'Logovanie
        uow.WriteLog = False
        swLog.WriteLine($"Začiatok importu: {Now:dd.MM.yyyy HH:mm:ss}")

        AplikaciaWin.SplashInit(lPocetLogov, MLString.ml_string(2308, "Import dát z Excelu"), MLString.ml_string(3134, "Vykonaných prác"), String.Empty)
        ' The upper bound is inclusive, so MaxPocetZaznamov + 1 rows are visited; for example,
        ' first row 5 and count 100 give rows 5 through 105.
        For lRiadok As Integer = lPrvyRiadokDat To lPrvyRiadokDat + lPocetLogov
            AplikaciaWin.SplashUpdate($"Importuje sa riadok: {lRiadok}", String.Empty, lRiadok)
            '
            'Načítanie premenných - Začiatok
            'Spis
            Dim lSpisCislo As String = ImportXLSPrace_WelnedorCTT_VratCisloSpisu(GetCellValue(sheet, lRiadok, lPripad))
            ' An empty result means the cell was empty or had no "/ dddd-dddd" fragment; such rows
            ' are only logged, not counted per case number.
            If lSpisCislo.IsEmpty Then
                swLog.WriteLine($"Riadok: {lRiadok}, Nenájdený text spisu vo formáte ""/ xxxx-xxxx""")
                Continue For
            End If
            ' Matches the extracted number exactly against tPripad.Cislo; only this failure is
            ' also recorded in lSpisneCislaNenajdene.
            Dim lPripadRiadok As tPripad = uow.FindObject(Of tPripad)(CriteriaOperator.Parse($"{NameOf(tPripad.Cislo)} = ?", lSpisCislo))
            If lPripadRiadok Is Nothing Then
                swLog.WriteLine($"Riadok: {lRiadok}, Nenájdený spis s číslom ""{lSpisCislo}""")
                ImportXLSPrace_WelnedorCTT_ZapisChybnySpis(lSpisCislo, lSpisneCislaNenajdene)
                Continue For
            End If
            ' The work entry takes its Organizacia from the case, so a case without one is skipped
            ' instead of producing an entry without a client.
            If lPripadRiadok?.Organizacia Is Nothing Then
                swLog.WriteLine($"Riadok: {lRiadok}, Spis s číslom ""{lSpisCislo}"" nemá klienta")
                Continue For
            End If
            'Meno
            Dim lUzivatel As tUzivatel = ImportXLSPrace_WelnedorCTT_VratUzivatel(GetCellValue(sheet, lRiadok, lMeno), uow)
            If lUzivatel Is Nothing Then
                swLog.WriteLine($"Riadok: {lRiadok}, Nenájdený používateľ: ""{GetCellValue(sheet, lRiadok, lMeno)}""")
                Continue For
            End If
            'Datum a Čas Začiatok
            Dim lDatumCasZaciatok As Date = ImportXLSPrace_WelnedorCTT_VratDatumCas(sheet, lZaciatokDatum, lZaciatokCas, lRiadok)
            ' VratDatumCas yields Date.MinValue when either the date cell or the time cell does
            ' not hold a date value.
            If lDatumCasZaciatok.IsEmpty Then
                swLog.WriteLine($"Riadok: {lRiadok}, Chybný dátum a čas začiatku, spis: ""{lSpisCislo}""")
                Continue For
            End If
            'Datum a Čas konec
            Dim lDatumCasKoniec As Date = ImportXLSPrace_WelnedorCTT_VratDatumCas(sheet, lKoniecDatum, lKoniecCas, lRiadok)
            If lDatumCasKoniec.IsEmpty Then
                swLog.WriteLine($"Riadok: {lRiadok}, Chybný dátum a čas konca, spis: ""{lSpisCislo}""")
                Continue For
            End If
            ' Equal start and end pass this check and give a zero duration and zero hours.
            If lDatumCasZaciatok > lDatumCasKoniec Then
                swLog.WriteLine($"Riadok: {lRiadok}, Dátum a čas konca je menší ako začiatku, spis: ""{lSpisCislo}""")
                Continue For
            End If

            'Načítanie premenných - Koniec
            '
            'Zápis dát do objektu tPraca 
            Dim lSadzbaExcel As String = GetCellValue(sheet, lRiadok, lSadzba)
            ' A rate cell that is empty or not numeric becomes zero; the row is still imported.
            Dim lDecSadzba As Decimal
            If IsNumeric(lSadzbaExcel) Then
                lDecSadzba = lSadzbaExcel.ToDecimal
            Else
                lDecSadzba = Decimal.Zero
            End If
            lPraca = New tPraca(uow)
            lPraca.AplikacnaLogikaVypnuta = True 'Vypnutie prepočtu Odpracovaného času - čas sa prepočíta v @ImportXLSPrace_WelnedorCTT_VratOdpracovanyCas 
            lPraca.DatumZaciatok = lDatumCasZaciatok
            lPraca.DatumKoniec = lDatumCasKoniec
            lPraca.Organizacia = lPripadRiadok.Organizacia
            lPraca.Pripad = lPripadRiadok
            lPraca.PopisPrace = GetCellValue(sheet, lRiadok, lPopisPrace)
            ' Stores the span as a Date whose ticks equal the duration; 08:00 to 09:30 gives day
            ' one of year one at 01:30. The check above keeps the ticks non-negative.
            lPraca.TrvanieDT = New Date((lPraca.DatumKoniec - lPraca.DatumZaciatok).Ticks)
            ' Hours are computed here explicitly because the object's own recalculation was
            ' switched off above.
            lPraca.OdpracovanyCas = ImportXLSPrace_WelnedorCTT_VratOdpracovanyCas(lPraca.DatumZaciatok, lPraca.DatumKoniec)
            lPraca.VykonalUzivatel = lUzivatel
            lPraca.Sadzba = lDecSadzba
            ' Each row is committed on its own, so rows already stored survive an exception on a
            ' later row.
            uow.CommitChanges()
        Next

        'Uzatvorenie logu s výsledkom importu
        swLog.WriteLine($"Koniec importu: {Now:dd.MM.yyyy HH:mm:ss}")
        swLog.WriteLine("---")
        ' The run log is written into the application's LogDir under a fixed file name.
        StrToFile(swLog.ToString, IO.Path.Combine(oAplikaciaData.Cesty.LogDir, "Import-Prace-CTT.log"), True)
        'Uzatvorenie log-u s chybajúcími spismi
        If lSpisneCislaNenajdene.Count > 0 Then
            swLog = New IO.StringWriter
            swLog.WriteLine($"Súbor: {openFileDialog.FileName}")
            For Each lItem As KeyValuePair(Of String, Integer) In lSpisneCislaNenajdene
                swLog.WriteLine($"{lItem.Key}, {lItem.Value}")
            Next
            swLog.WriteLine("---")
            StrToFile(swLog.ToString, IO.Path.Combine(oAplikaciaData.Cesty.LogDir, "Import-Prace-CTT_chybajuce-spisy.log"), True)
        End If
    End Sub


    ''' <summary>
    ''' The first occurrence adds the key with 0 and then increments it, so one missing case seen
    ''' three times ends with the value 3.
    ''' </summary>
    Private Sub ImportXLSPrace_WelnedorCTT_ZapisChybnySpis(ByVal pSpis As String, pZoznam As Dictionary(Of String, Integer))
        If Not pZoznam.ContainsKey(pSpis) Then
            pZoznam.Add(pSpis, 0)
        End If
        pZoznam(pSpis) += 1
    End Sub

    ''' <summary>
    ''' The user table is built once, on the first call, and kept in the WelnedorCTT_Uzivatelia
    ''' field. Later calls and later imports reuse it without querying again, so users added
    ''' afterwards are not found. When two logins are equal after removing diacritics, the first one
    ''' loaded wins. The Dictionary uses its default comparer, so the lookup is case-sensitive
    ''' despite Option Compare Text.
    ''' </summary>
    Private Function ImportXLSPrace_WelnedorCTT_VratUzivatel(ByVal pMeno As String, ByVal pUow As UnitOfWorkEcoSun) As tUzivatel
        Dim lUser As tUzivatel = Nothing
        If WelnedorCTT_Uzivatelia Is Nothing Then
            WelnedorCTT_Uzivatelia = New Dictionary(Of String, tUzivatel)
            For Each lUZ As tUzivatel In (From uz In New XPQuery(Of tUzivatel)(pUow) Select uz).ToList
                Dim lLoginBezDiakritiky = RemoveDiacritics(lUZ.LoginMeno)
                If Not WelnedorCTT_Uzivatelia.ContainsKey(lLoginBezDiakritiky) Then
                    WelnedorCTT_Uzivatelia.Add(lLoginBezDiakritiky, lUZ)
                End If
            Next
        End If
        ' The cell text is normalized the same way as the keys, so "Ján" in the sheet matches a
        ' login stored as "Jan".
        pMeno = RemoveDiacritics(pMeno)
        If WelnedorCTT_Uzivatelia.ContainsKey(pMeno) Then
            lUser = WelnedorCTT_Uzivatelia(pMeno)
        End If
        Return lUser
    End Function

    ''' <summary>
    ''' Converts the whole minutes between start and end into hours. For example, 08:00 to 09:45
    ''' gives 105 minutes, which is 1.75. A zero or negative difference is returned unchanged,
    ''' without division.
    ''' </summary>
    Private Function ImportXLSPrace_WelnedorCTT_VratOdpracovanyCas(ByVal pZaciatok As DateTime, ByVal pKoniec As DateTime) As Decimal
        Dim lDiff = New Decimal(DateDiff(DateInterval.Minute, pZaciatok, pKoniec))
        If lDiff > Decimal.Zero Then
            lDiff /= 60
            ' Keeps four decimals, so 20 minutes becomes 0.3333.
            lDiff = Math.Round(lDiff, 4, MidpointRounding.AwayFromZero)
        End If
        Return lDiff
    End Function
    ''' <summary>
    ''' Načíta dátum a čas z Excelu
    ''' </summary>
    ''' <param name="pSheet">Aktuálny Sheet</param>
    ''' <param name="pStlpecDatum">Stĺpce s dátumom</param>
    ''' <param name="pStlpecCas">Stĺpce s časom</param>
    ''' <param name="pRiadok">Číslo riadku</param>
    ''' <returns></returns>
    Private Function ImportXLSPrace_WelnedorCTT_VratDatumCas(ByVal pSheet As Worksheet, ByVal pStlpecDatum As String, ByVal pStlpecCas As String, ByVal pRiadok As Integer) As Date
        Dim lResult As Date = Date.MinValue
        ' The cell is addressed as column letter plus row number; for example, "C" and 12 give
        ' "C12".
        Dim lDatumCellValue As CellValue = pSheet.Range($"{pStlpecDatum}{pRiadok}").Value
        Dim lCasCellValue As CellValue = pSheet.Range($"{pStlpecCas}{pRiadok}").Value
        If lDatumCellValue.IsDateTime AndAlso lCasCellValue.IsDateTime Then
            ' Takes only the calendar day from the date cell and only the time of day from the
            ' time cell. A date cell holding day D plus any time, combined with a time cell
            ' holding 14:30, gives D at 14:30.
            lResult = lDatumCellValue.DateTimeValue.Date.Add(lCasCellValue.DateTimeValue.TimeOfDay)
        End If
        Return lResult
    End Function
    ''' <summary>
    ''' Načítá číslo spisu z Excelu: "2.PU-74-870/ 2025-2351 (2024045569) - ONP / Servis" =>  2025-2351
    ''' </summary>
    ''' <param name="pText">Text z Excelu</param>
    ''' <returns></returns>
    Private Function ImportXLSPrace_WelnedorCTT_VratCisloSpisu(ByVal pText As String) As String
        Dim lResult As String = String.Empty
        If pText.IsEmpty Then
            Return String.Empty
        End If
        ' Only the first match counts. The pattern is a slash, one space, four digits, a hyphen
        ' and four digits, so "x/ 1234-5678y" matches "/ 1234-5678".
        Dim lMath As Match = Regex.Match(pText, "[/][ ][\d]{4}[-][\d]{4}")
        If lMath.Success AndAlso lMath.Length = 11 Then
            ' Dropping the first two characters removes the "/ " prefix and leaves the
            ' nine-character number.
            lResult = lMath.Value.Substring(2)
        End If
        Return lResult
    End Function

    ''' <summary>
    ''' Fills an inspection from its definition and the device, then appends it to the device's
    ''' Prehliadky and saves the device. The caller supplies both base dates, and the definition's
    ''' GenerujPodla selects which one the due date is counted from.
    ''' </summary>
    Private Sub PridajPrehliadku(ByVal lDefinicia As tDefiniciaPrehliadky, ByVal VetaPrehliadka As tPrehliadka, ByVal lZariadeniePhp As tVtzZariadeniePHP, ByVal uow As UnitOfWorkEcoSun, ByVal ldatumPoslednejTlakovejSkusky As Date, ByVal lDatumPoslednejPrehliadky As Date)
        VetaPrehliadka.DefiniciaPrehliadky = lDefinicia
        VetaPrehliadka.Zodpovedny = lZariadeniePhp.Technik
        Dim lTypAktivity As tTypAktivity = Nothing
        ' The activity type is looked up by the name held in a constant; if no such type exists,
        ' PlanAktivita keeps its current value.
        lTypAktivity = uow.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Nazov=?", Data.Konstanty.STR_TypUlohyPrehliadkyVtz))
        If lTypAktivity IsNot Nothing Then
            VetaPrehliadka.PlanAktivita = lTypAktivity
        End If

        Dim lVykonavatel As String = lDefinicia.Definicia.Vykonavatel
        Dim lTyp As EnumDruhPrehliadky = lDefinicia.Definicia.TypPrehliadky
        ' Zadanie reads as the enum name of the inspection type, then "; ", then the trimmed
        ' performer text.
        VetaPrehliadka.Zadanie = lTyp.ToString & "; " & lVykonavatel.Trim
        VetaPrehliadka.Zariadenie = lZariadeniePhp

        VetaPrehliadka.Organizacia = lZariadeniePhp.Organizacia
        Dim lInterval As Integer = lDefinicia.Interval
        ' The due date is the selected base date plus Interval months; for example, a last
        ' pressure test date plus 12 gives the same day one year later.
        If VetaPrehliadka.DefiniciaPrehliadky.Definicia.GenerujPodla = EnumGenerujPodla.TlakovaSkusky Then
            VetaPrehliadka.Termin = ldatumPoslednejTlakovejSkusky.AddMonths(lInterval)
        Else
            VetaPrehliadka.Termin = lDatumPoslednejPrehliadky.AddMonths(lInterval)
        End If
        lZariadeniePhp.Prehliadky.Add(VetaPrehliadka)

        lZariadeniePhp.Save()
    End Sub


    Private Sub ImportXlsZariadenia(openFileDialog As OpenFileDialog)

        ' The wait cursor is set before the import, and the previous cursor is restored at the end
        ' of the method.
        Dim oldCursor As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        If Otazocka(openFileDialog, "Zariadenia") Then
            Dim nazovListu As String = "ImportXLS/Zariadenia/" 'precitat parameter nazov listu
            Dim lStlpce As String = $"{nazovListu}Stlpce/"
            If SetSheet(openFileDialog, nazovListu) = False Then
                Return
            End If

            Dim celkovypocet As Integer = 0
            Dim pocetMNovych As Integer = 0
            Dim pocetMAktualizovanych = 0
            Dim pocetLogov As Integer = GetNodeValue(xDoc, nazovListu, "MaxPocetZaznamov")
            Dim prvyRiadokDat As Integer = GetNodeValue(xDoc, nazovListu, "PrvyRiadokDat")

            Dim IdOrganizacie As String = GetNodeValue(xDoc, lStlpce, "IdOrganizacie")
            Dim Ico As String = GetNodeValue(xDoc, lStlpce, "Ico")
            Dim NazovOrganizacie As String = GetNodeValue(xDoc, lStlpce, "NazovOrganizacie")
            Dim Pobocka As String = GetNodeValue(xDoc, lStlpce, "Pobocka")
            Dim IcoPartnera As String = GetNodeValue(xDoc, lStlpce, "IcoPartnera")
            Dim NazovPartnera As String = GetNodeValue(xDoc, lStlpce, "NazovPartnera")
            Dim EvidencnecisloZariadenia As String = GetNodeValue(xDoc, lStlpce, "EvidCislo")
            Dim Popis As String = GetNodeValue(xDoc, lStlpce, "Popis")
            Dim KartaCislo As String = GetNodeValue(xDoc, lStlpce, "KartaCislo")
            Dim KartaNazov As String = GetNodeValue(xDoc, lStlpce, "KartaNazov")
            Dim SerioveCislo As String = GetNodeValue(xDoc, lStlpce, "SerioveCislo")
            Dim Forma As String = GetNodeValue(xDoc, lStlpce, "Forma")
            Dim Priorita As String = GetNodeValue(xDoc, lStlpce, "Priorita")
            Dim DatumNadobudnutia As String = GetNodeValue(xDoc, lStlpce, "DatumNadobudnutia")
            Dim Technik As String = GetNodeValue(xDoc, lStlpce, "Technik")
            Dim Poznamka As String = GetNodeValue(xDoc, lStlpce, "Poznamka")
            Dim Cena As String = GetNodeValue(xDoc, lStlpce, "Cena")
            Dim Zaruka As String = GetNodeValue(xDoc, lStlpce, "Zaruka")
            Dim ZarukaZaciatok As String = GetNodeValue(xDoc, lStlpce, "ZarukaZaciatok")
            Dim DatumProtokol As String = "K"
            Dim DatumFakturacia As String = "L"
            Dim CisloZmluvy As String = GetNodeValue(xDoc, lStlpce, "CisloZmluvy")
            Dim NazovZmluvy As String = GetNodeValue(xDoc, lStlpce, "Nazov")

            Dim lRichText As New RichTextBox

            Dim lZariad As tZariadenie = Nothing
            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = False
            Dim neimportovane As New System.Text.StringBuilder


            AplikaciaWin.SplashInit(pocetLogov, MLString.ml_string(2308, "Import dát z Excelu"), "Zariadenia")
            ' Unlike the work import, this range covers exactly MaxPocetZaznamov rows, and the
            ' first row with an empty organization name ends the loop.
            For riadok As Integer = prvyRiadokDat To prvyRiadokDat + pocetLogov - 1
                Dim lEvidencneCislo As String = GetCellValue(sheet, riadok, EvidencnecisloZariadenia)
                Dim lNazovOrganizacie As String = GetCellValue(sheet, riadok, NazovOrganizacie)
                If String.IsNullOrEmpty(lNazovOrganizacie) Then
                    Exit For
                End If
                If String.IsNullOrEmpty(lEvidencneCislo) Then
                    ' A device row without an evidence number gets one from
                    ' GetMaxFieldValueYearByPrefix with the prefix "Z".
                    lEvidencneCislo = DataSpolFun.GetMaxFieldValueYearByPrefix(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo), "Z", oAplikaciaData)
                End If
                Dim lIcoOrganizacie As String = GetCellValue(sheet, riadok, Ico)
                Dim lIdOrganizacie As String = GetCellValue(sheet, riadok, IdOrganizacie)
                Dim lPobocka As String = GetCellValue(sheet, riadok, Pobocka)

                Dim lHladaneCislo As String
                Dim lPole As String
                ' The organization is searched by IdOrganizacie when given, otherwise by ICO,
                ' otherwise by name.
                If String.IsNullOrEmpty(lIdOrganizacie) Then
                    If String.IsNullOrEmpty(lIcoOrganizacie) Then
                        lHladaneCislo = lNazovOrganizacie
                        lPole = "Nazov=?"
                    Else
                        lHladaneCislo = lIcoOrganizacie
                        lPole = "ICO=?"
                    End If
                Else
                    lHladaneCislo = lIdOrganizacie
                    lPole = "IdOrganizacie=?"
                End If
                Dim lOrg As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(lPole, lHladaneCislo))
                ' An organization that is not found is created from the row. Its IdOrganizacie
                ' falls back to the ICO, and a line "id, evidence number" is added to
                ' neimportovane.
                If lOrg Is Nothing Then
                    If lOrg Is Nothing Then
                        lOrg = New tOrganizacia(uow)
                        lOrg.IdOrganizacie = If(String.IsNullOrEmpty(lIdOrganizacie), lIcoOrganizacie, lIdOrganizacie)
                        lOrg.ICO = lIcoOrganizacie
                        lOrg.Nazov = lNazovOrganizacie
                        neimportovane.AppendLine(lIdOrganizacie & ", " & lEvidencneCislo)
                    End If
                End If

                AplikaciaWin.SplashUpdate(String.Format(MLString.ml_string(2313, "Evidenčné číslo: {0}"), lEvidencneCislo), String.Empty, riadok)

                'Načítavanie premenných
                Dim lPopis As String = GetCellValue(sheet, riadok, Popis)
                Dim lKartaCislo As String = GetCellValue(sheet, riadok, KartaCislo)
                Dim lKartaNazov As String = GetCellValue(sheet, riadok, KartaNazov)
                Dim lSerioveCislo1 As String = GetCellValue(sheet, riadok, SerioveCislo)
                Dim lCisloZmluvy As String = GetCellValue(sheet, riadok, CisloZmluvy)
                Dim lForma As String = GetCellValue(sheet, riadok, Forma)
                ' Only the first character of the priority cell is passed to GetPriorita.
                Dim lpriorita As String = Left(GetCellValue(sheet, riadok, Priorita), 1)
                Dim lDruhaPriorita As EnumPriorita = GetPriorita(lpriorita)
                Dim lDatum_nadobudnutia As String = GetCellValue(sheet, riadok, DatumNadobudnutia)
                Dim dtm_nadobudnutia As Date
                If String.IsNullOrEmpty(lDatum_nadobudnutia) Then
                    dtm_nadobudnutia = Date.MinValue
                Else
                    ' Dates are parsed with the sk-SK culture, as in "31.12.2026"; an empty cell
                    ' gives Date.MinValue, and text that cannot be parsed raises FormatException.
                    dtm_nadobudnutia = CDate(Date.Parse(lDatum_nadobudnutia, Globalization.CultureInfo.CreateSpecificCulture("sk-SK")))
                End If
                Dim lDatum_zaciatkuz As String = GetCellValue(sheet, riadok, ZarukaZaciatok)
                Dim dtm_zaciatkuzk As Date
                If String.IsNullOrEmpty(lDatum_zaciatkuz) Then
                    dtm_zaciatkuzk = Date.MinValue
                Else
                    dtm_zaciatkuzk = CDate(Date.Parse(lDatum_zaciatkuz, Globalization.CultureInfo.CreateSpecificCulture("sk-SK")))
                End If
                Dim lTech As String = GetCellValue(sheet, riadok, Technik)
                Dim Poznam As String = GetCellValue(sheet, riadok, Poznamka)
                Dim ldecCena As Decimal
                ' Any conversion failure of the price cell falls back to zero.
                Try
                    ldecCena = CType(GetCellValue(sheet, riadok, Cena), Decimal)
                Catch ex As Exception
                    ldecCena = Decimal.Zero
                End Try

                ' The warranty cell is converted without a guard, so text that is not numeric
                ' throws out of the import.
                Dim lZaruka As Integer = CType(GetCellValue(sheet, riadok, Zaruka), Integer)
                Dim lNazov As String = GetCellValue(sheet, riadok, NazovZmluvy)

                'Načítávanie premenných ukončené 

                Dim lEvidencneCisloLeft As String = Left(lEvidencneCislo, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo)))
                lZariad = uow.FindObject(Of tZariadenie)(CriteriaOperator.Parse($"{NameOf(tZariadenie.EvidencneCislo)}=?", lEvidencneCisloLeft))
                If lZariad Is Nothing Then
                    lZariad = New tZariadenie(uow)

                    lZariad.EvidencneCislo = lEvidencneCisloLeft
                    pocetMNovych += 1
                Else
                    pocetMAktualizovanych += 1
                End If

                ' Description and serial number are always overwritten, truncated to their field
                ' sizes. The category, form, technician and name below change only when their cell
                ' is non-empty, so empty cells keep the existing values on update.
                lZariad.Popis = Left(lPopis, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.Popis)))
                lZariad.SerioveCislo = Left(lSerioveCislo1, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.SerioveCislo)))
                If Not String.IsNullOrEmpty(lKartaCislo) Then
                    lZariad.Kategoria = DatoveFunkcieEcosun.GetKategoriaZariadByCislo(lKartaCislo, lKartaNazov, uow, True)
                End If
                If Not String.IsNullOrEmpty(lForma) Then
                    lZariad.Forma = DatoveFunkcieEcosun.GetFormaZariadByNazov(lForma, uow, True)
                End If
                If Not String.IsNullOrEmpty(lTech) Then
                    lZariad.Technik = DatoveFunkcieEcosun.GetUzivatelByLoginMeno(lTech, uow, True)
                End If
                If Not String.IsNullOrEmpty(lNazov) Then
                    lZariad.Nazov = Left(lNazov, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.Nazov)))
                End If
                lZariad.Priorita = lDruhaPriorita
                lZariad.DatumNadobudnutia = dtm_nadobudnutia
                lZariad.Cena = ldecCena
                lZariad.ZarukaZaciatok = dtm_zaciatkuzk
                lZariad.Zaruka = lZaruka
                lZariad.CisloZmluvy = lCisloZmluvy


                Dim lIcoPartnera As String = GetCellValue(sheet, riadok, IcoPartnera)
                Dim lNazovPartnera As String = GetCellValue(sheet, riadok, NazovPartnera)
                ' The partner is searched by ICO first and by name second, reusing lHladaneCislo
                ' and lPole from the organization search. When both cells are empty, no search
                ' runs.
                If lIcoPartnera.IsNotEmpty Then
                    lHladaneCislo = lIcoPartnera
                    lPole = "ICO=?"
                ElseIf lNazovPartnera.IsNotEmpty Then
                    lHladaneCislo = lNazovPartnera
                    lPole = "Nazov=?"
                End If
                If lIcoPartnera.IsNotEmpty Or lNazovPartnera.IsNotEmpty Then
                    Dim lPartner As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(lPole, lHladaneCislo))
                    'Pokial nenajdeme partnera, nepridavame ho
                    If lPartner IsNot Nothing Then
                        lZariad.Partner = lPartner
                    End If
                End If

                ' One RichTextBox is reused for every row to turn the plain note into RTF before
                ' it is stored.
                lRichText.Text = Poznam
                lZariad.Poznamka = lRichText.Rtf

                ' The device is attached to the row's organization only when it has no
                ' organization yet, so an existing device keeps its current owner.
                If lZariad.Organizacia Is Nothing Then
                    lOrg.Zariadenia.Add(lZariad)
                End If

                ' Saves the organization, which may be new, and commits the row before the
                ' references are cleared for the next row.
                lOrg.Save()
                uow.CommitChanges()
                lZariad = Nothing
                lOrg = Nothing
                celkovypocet += 1
            Next

            ' The list of organizations created during the import is written under a relative file
            ' name.
            StrToFile(Retazce.StringToByteArray(neimportovane.ToString), "LogXlsNeimportovaneZariadenia.txt")

            ' The total count equals new plus updated devices, because every processed row is
            ' exactly one of the two.
            Info.Oznam({"Import zariadení dokončený", Environment.NewLine,
                        "Počet importovaných zariadení: " & celkovypocet.ToString,
                        "Nových: " & pocetMNovych.ToString,
                        "Aktualizovaných: " & pocetMAktualizovanych.ToString})
        End If

        System.Windows.Forms.Cursor.Current = oldCursor
    End Sub


    Private Sub ImportXlsAktivity(openFileDialog As OpenFileDialog)
    End Sub

    ''' <summary>
    ''' Maps the priority code to the enum: "0" is high, "1" is normal and "2" is low. Anything
    ''' else, including an empty string, is normal, so "2 - low" becomes Nízka after the caller
    ''' takes its first character.
    ''' </summary>
    Private Function GetPriorita(ByVal lPriorita As String) As EnumPriorita


        Select Case lPriorita

            Case "0"
                Return EnumPriorita.Vysoká

            Case "1"
                Return EnumPriorita.Normálna

            Case "2"
                Return EnumPriorita.Nízka

            Case Else
                Return EnumPriorita.Normálna
        End Select

    End Function

    ''' <summary>
    ''' An empty cell gives Date.MinValue, and other text is parsed with the sk-SK culture.
    ''' </summary>
    Private Function VratDatumOsobyZExcelu(pRiadok As Integer, pStlpec As String, pNazovPolozky As String) As Date
        Dim lRetVal As String = GetCellValue(sheet, pRiadok, pStlpec)
        If String.IsNullOrEmpty(lRetVal) Then
            Return Date.MinValue
        End If
        Try
            Return CDate(Date.Parse(lRetVal, Globalization.CultureInfo.CreateSpecificCulture("sk-SK")))
        Catch ex As FormatException
            ' Attaches a readable message naming the field, the sheet, the row and the configured
            ' column under the key "ImportXlsDatum". The bare Throw then rethrows the same
            ' exception with its stack intact, so callers can show the message.
            ex.Data("ImportXlsDatum") = $"Nesprávny formát dátumu pri importe osôb: {pNazovPolozky}.{ControlChars.CrLf}" &
                $"List: {list}, riadok: {pRiadok}, stĺpec v definícii importu: {pStlpec}.{ControlChars.CrLf}Opravte dátum v súbore (napr. 31.12.2026) alebo nastavenie stĺpca v definícii importu."
            Throw
        End Try
    End Function
End Class

' Imports Excel sheets into cost centres, shifts, work classes, production operations and catalog
' articles, and provides helpers for price updates and HTML-to-RTF conversion. Each import follows
' the same pattern. It selects a sheet through SetSheet using an XML path, then reads
' MaxPocetZaznamov and PrvyRiadokDat from xDoc. It walks the rows, reading cells with
' DajHodnotuStlpca. It skips empty or duplicate rows, creates objects in its own UnitOfWorkEcoSun
' and commits after each row, while updating the splash screen and the log file. Some imports run
' the one they depend on first: shifts run the cost-centre import, and production operations run
' the work-class import.
Imports System.Data.SqlClient
Imports DA = ObneDor.EcoSun.Data.Fenrevel
Imports DC = ObneDor.EcoSun.Data
Imports DF = ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.data
Imports System.Drawing.Imaging
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Informacie
Imports themePU = ObneDor.EcoSun.Win.Pu
Imports theme = ObneDor.EcoSun.Win
Imports DevExpress
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Pdf
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Skins
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars


Imports DevExpress.XtraCharts
Imports ObneDor.EcoSun.Data.PrepoctyOasis
Imports DevExpress.Charts.Native
Imports ObneDor.EcoSun.Win.Ekolin.Tasks
Imports ObneDor.Fw.Win.FwGrid
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.ExtensionsTask

Namespace EcoSun.Win.Fenrevel
Partial Class ImportExcelFenrevel
    Inherits ImportExcel


    ''' <summary>
    ''' Konvertuje HTML text na RTF
    ''' </summary>
    ''' <param name="htmlText"></param>
    ''' <returns></returns>
    Public Function ConvertHtmlToRtf(ByVal htmlText As String) As String
        ' Načítanie HTML
        Using server As New DevExpress.XtraRichEdit.RichEditDocumentServer
            server.Options.Export.Html.ExportRootTag = DevExpress.XtraRichEdit.Export.Html.ExportRootTag.Body
            server.Options.Export.Html.EmbedImages = True
            server.Options.Export.Html.CssPropertiesExportType = DevExpress.XtraRichEdit.Export.Html.CssPropertiesExportType.Inline
            server.Options.Export.Html.EmbedImages = True
            ' Assigning HtmlText makes the document server parse the HTML into its document model,
            ' and reading RtfText serializes that same document as RTF. The Using block disposes
            ' the server after the result is read.
            server.HtmlText = htmlText
            Return server.RtfText
        End Using
    End Function

    '----------------------------------
    Private Function ZmenaCeny(ByVal karta As DC.tKarta, ByVal katalog As DC.tKatalog, ByVal strCenaNaKarteDPH As String, ByVal RowCenaSDPH As String, ByVal strCenaNaKarteBezDPH As String, ByVal RowCenaBezDPH As String, ByVal DPHSadzba As DC.tDphSadzba, ByVal RowCenaDatum As String, ByVal strPlatnostCeny As String, ByVal RowPrirazkaCena As String, ByVal strPrirazka As String) As Boolean
        ' The function result starts as False and becomes True only when the gross or net price
        ' actually differs from the stored value.
        ZmenaCeny = False
        Dim cenaNaKarteDPH As Decimal
        Dim cenaNaKarteBezDPH As Decimal
        Dim platnostCeny As Date
        Dim prirazka As Decimal

        ' The current values are read by member name from the card when one is given, otherwise
        ' from the catalog item, so katalog must not be Nothing when karta is Nothing.
        If karta Is Nothing Then
            cenaNaKarteDPH = katalog.GetMemberValue(strCenaNaKarteDPH)
            cenaNaKarteBezDPH = katalog.GetMemberValue(strCenaNaKarteBezDPH)
            platnostCeny = katalog.GetMemberValue(strPlatnostCeny)
            prirazka = katalog.GetMemberValue(strPrirazka)
        Else
            cenaNaKarteDPH = karta.GetMemberValue(strCenaNaKarteDPH)
            cenaNaKarteBezDPH = karta.GetMemberValue(strCenaNaKarteBezDPH)
            platnostCeny = karta.GetMemberValue(strPlatnostCeny)
            prirazka = karta.GetMemberValue(strPrirazka)
        End If

        ' An empty gross-price cell leaves the gross price untouched, and an equal value also
        ' counts as no change.
        If RowCenaSDPH.IsNotEmpty Then
            If cenaNaKarteDPH <> GetCDec(RowCenaSDPH) Then
                KartaAleboKatalog(karta, katalog, strCenaNaKarteDPH, GetCDec(RowCenaSDPH))

                ' Only the gross price was supplied, so the net price is derived from it with the
                ' VAT rate and retail rounding, and then stored as well.
                If RowCenaBezDPH.IsEmpty Then
                    VypocitajCenyZhora(cenaNaKarteBezDPH, GetCDec(RowCenaSDPH), DPHSadzba, eCharakterCeny.Maloobchodná, oAplikaciaData.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien, False)
                    KartaAleboKatalog(karta, katalog, strCenaNaKarteBezDPH, cenaNaKarteBezDPH)
                End If
                ZmenaCeny = True
            End If
        End If
        ' This comparison uses the net price as it was originally read. The first block
        ' recalculates it only when the net cell is empty, and in that case this block does not
        ' run.
        If RowCenaBezDPH.IsNotEmpty Then
            If cenaNaKarteBezDPH <> GetCDec(RowCenaBezDPH) Then
                KartaAleboKatalog(karta, katalog, strCenaNaKarteBezDPH, GetCDec(RowCenaBezDPH))

                ' Only the net price was supplied, so the gross price is derived upward with the
                ' wholesale character and stored. When both cells are filled, each is written as
                ' given and nothing is derived.
                If RowCenaSDPH.IsEmpty Then
                    VypocitajCenyZdola(GetCDec(RowCenaBezDPH), cenaNaKarteDPH, DPHSadzba, eCharakterCeny.Veľkoobchodná, oAplikaciaData.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien, False)
                    KartaAleboKatalog(karta, katalog, strCenaNaKarteDPH, cenaNaKarteDPH)
                End If
                ZmenaCeny = True
            End If
        End If

        ' The price-validity date is written only when at least one price changed, so a date cell
        ' on an unchanged row is ignored.
        If ZmenaCeny Then
            If RowCenaDatum.IsNotEmpty Then
                KartaAleboKatalog(karta, katalog, strPlatnostCeny, GetCDate(RowCenaDatum))
            End If
        End If

        ' The markup is handled independently of the price change, and any non-empty markup cell
        ' is written.
        If RowPrirazkaCena.IsNotEmpty Then
            KartaAleboKatalog(karta, katalog, strPrirazka, GetCDec("0"))
            KartaAleboKatalog(karta, katalog, strPrirazka, GetCDec(RowPrirazkaCena))
        End If
    End Function

    ''' <summary>
    ''' Routes a single member write to the card when it exists, otherwise to the catalog item,
    ''' matching the read logic in ZmenaCeny.
    ''' </summary>
    Private Sub KartaAleboKatalog(ByRef karta As DC.tKarta, ByRef katalog As DC.tKatalog, ByVal propertyName As String, ByVal newValue As Object)
        If karta Is Nothing Then
            katalog.SetMemberValue(propertyName, newValue)
        Else
            karta.SetMemberValue(propertyName, newValue)
        End If
    End Sub

    ''' <summary>
    ''' 1. Import Zmeny
    ''' </summary>
    ''' <param name="openFileDialog"></param>
    Private Sub ImportXlsZmeny(openFileDialog As OpenFileDialog)

        ' Otazocka gates the whole import, and returning False leaves the database and the log
        ' untouched.
        If Not Otazocka(openFileDialog, "Zmeny") Then Exit Sub

        PripravLogSubor()
        Dim zaznamov As Integer = 0
        ' The XML path locates this sheet's settings in xDoc, and the column mappings live under
        ' its Stlpce sub-node.
        Const xPath As String = "ImportXLS/Zmeny/"
        Dim xPathStlpce As String = String.Format("{0}Stlpce/", xPath)

        ' import stredisko - predpokladá sa, že to už bežalo
        ImportXlsStrediska(openFileDialog)

        ' nastav bunky aktualneho selectovaneho sheetu
        If Not SetSheet(openFileDialog, xPath, False) Then Exit Sub

        Dim numMaxPocetZaznamov As Integer = GetNodeValue(xDoc, xPath, "MaxPocetZaznamov")
        Dim numPrvyRiadokDat As Integer = GetNodeValue(xDoc, xPath, "PrvyRiadokDat")
        Dim zaznamCounter As Integer = 0

        Dim StrKod As String
        Dim StrNazov As String

        Dim uow As New DC.UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False

        ' The splash range is MaxPocetZaznamov, while the counter below advances only for rows
        ' that were actually imported.
        AplikaciaWin.SplashInit(numMaxPocetZaznamov, "Import dát z Excelu", "Strediska", "", True, False)

        ' The loop bounds are inclusive; for example, PrvyRiadokDat 5 and MaxPocetZaznamov 100
        ' visit rows 5 through 105.
        For i As Integer = numPrvyRiadokDat To numMaxPocetZaznamov + numPrvyRiadokDat

            StrKod = DajHodnotuStlpca(i, xPathStlpce, "Kod")
            StrNazov = DajHodnotuStlpca(i, xPathStlpce, "Stredisko")

            'Kým nenájdem na riadku číslo, tak preskakujem!
            If String.IsNullOrEmpty(StrKod) OrElse String.IsNullOrEmpty(StrNazov) Then Continue For

            ' A shift whose code already exists is skipped silently, without a log entry.
            If JeDuplicita(uow, GetType(tZmena), CriteriaOperator.Parse("Kod=?", StrKod)) Then Continue For

            ' The cost centre is matched by name, not number. Because the cost-centre import ran
            ' first, names from that sheet are already present. A row whose name matches no cost
            ' centre is skipped without logging.
            Dim Stredisko As tHS = uow.FindObject(Of tHS)(CriteriaOperator.Parse("Nazov=?", StrNazov))
            If Stredisko Is Nothing Then Continue For

            Dim Zmena As New tZmena(uow)
            Zmena.Kod = StrKod
            Zmena.HS = Stredisko

            zaznamCounter += 1
            AplikaciaWin.SplashUpdate(String.Format("Kód zmeny: {0}", StrKod), "", zaznamCounter, False)

            zaznamov += 1

            ' Committing per row means rows already imported stay saved even if a later row
            ' throws.
            uow.CommitChanges()

        Next
        KoniecLogSubor(zaznamov, False)
        ukazLogovySubor()
    End Sub


    ''' <summary>
    ''' 1. Import Strediska
    ''' </summary>
    ''' <param name="openFileDialog"></param>
    Private Sub ImportXlsStrediska(openFileDialog As OpenFileDialog)

        Const xPath As String = "ImportXLS/Strediska/"
        Dim xPathStlpce As String = String.Format("{0}Stlpce/", xPath)

        ' The import silently ends if the configured sheet cannot be selected, which also lets
        ' ImportXlsZmeny continue with its own sheet.
        If Not SetSheet(openFileDialog, xPath, False) Then Exit Sub

        PripravLogSubor()
        Dim zaznamov As Integer = 0

        Dim numMaxPocetZaznamov As Integer = GetNodeValue(xDoc, xPath, "MaxPocetZaznamov")
        Dim numPrvyRiadokDat As Integer = GetNodeValue(xDoc, xPath, "PrvyRiadokDat")
        Dim strNazov As String, strCislo As String
        Dim zaznamCounter As Integer = 0

        Dim uow As New DC.UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False

        AplikaciaWin.SplashInit(numMaxPocetZaznamov, "Import dát z Excelu", "Strediska", "", True, False)

        For i As Integer = numPrvyRiadokDat To numMaxPocetZaznamov + numPrvyRiadokDat

            strCislo = DajHodnotuStlpca(i, xPathStlpce, "Cislo")
            strNazov = DajHodnotuStlpca(i, xPathStlpce, "Nazov")

            'Kým nenájdem na riadku číslo, tak preskakujem!
            If String.IsNullOrEmpty(strCislo) OrElse String.IsNullOrEmpty(strNazov) Then Continue For

            ' A row is a duplicate only when both number and name already match, and such a row
            ' changes nothing.
            If JeDuplicita(uow, GetType(tHS), CriteriaOperator.Parse("Cislo=? And Nazov=?", strCislo, strNazov)) Then Continue For

            ' A matching number with a different name renames the existing cost centre instead of
            ' creating a second one.
            Dim HS As tHS = uow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", strCislo))
            If HS IsNot Nothing Then
                HS.Nazov = strNazov
            Else
                Dim newHS As New tHS(uow)
                newHS.Cislo = strCislo
                newHS.Nazov = strNazov
            End If

            zaznamCounter += 1
            AplikaciaWin.SplashUpdate(String.Format("Názov strediska: {0}", strNazov), "", zaznamCounter, False)

            zaznamov += 1

            uow.CommitChanges()

        Next
        KoniecLogSubor(zaznamov, False)
        ukazLogovySubor()
    End Sub

    ''' <summary>
    ''' 2. Import Vyrobne operacie
    ''' </summary>
    ''' <param name="openFileDialog"></param>
    Private Sub ImportXlsVyrobneOperacie(openFileDialog As OpenFileDialog)

        ' The work-class import must run before the operations, because each operation row links
        ' to a class by its ID.
        If Not Otazocka(openFileDialog, "Vyrobné operácie") Then Exit Sub

        Dim zaznamov As Integer = 0
        Const xPath As String = "ImportXLS/VyrobneOperacie/"
        Dim xPathStlpce As String = String.Format("{0}Stlpce/", xPath)

        ' najprv import tried práce
        ImportXlsPracaTrieda(openFileDialog)

        ' nastav bunky aktualneho selectovaneho sheetu pre import vyrobnej operacie
        If Not SetSheet(openFileDialog, xPath, False) Then Exit Sub

        PripravLogSubor()

        Dim numMaxPocetZaznamov As Integer = GetNodeValue(xDoc, xPath, "MaxPocetZaznamov")
        Dim numPrvyRiadokDat As Integer = GetNodeValue(xDoc, xPath, "PrvyRiadokDat")
        Dim zaznamCounter As Integer = 0

        Dim uow As New DC.UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False

        AplikaciaWin.SplashInit(numMaxPocetZaznamov, "Import dát z Excelu", "Výrobné operácie", "", True, False)


        Dim strIDTrieda As String, strKod As String, strNazov As String, strNormoMinuty As String, strNormoEura As String
        Dim numNormoEura As Decimal, numNormoMinuty As Decimal
        Dim Trieda As DC.tPracaTrieda


        For i As Integer = numPrvyRiadokDat To numMaxPocetZaznamov + numPrvyRiadokDat

            strIDTrieda = DajHodnotuStlpca(i, xPathStlpce, "IdTrieda")
            strKod = DajHodnotuStlpca(i, xPathStlpce, "Kod")
            strNazov = DajHodnotuStlpca(i, xPathStlpce, "Nazov")
            strNormoMinuty = DajHodnotuStlpca(i, xPathStlpce, "NormoMinuty")
            strNormoEura = DajHodnotuStlpca(i, xPathStlpce, "NormoEura")

            'Kým nenájdem na riadku číslo, tak preskakujem!
            If String.IsNullOrEmpty(strIDTrieda) OrElse String.IsNullOrEmpty(strKod) Then Continue For

            ' Operations are unique by code, and an existing code is skipped without a log entry.
            If JeDuplicita(uow, GetType(tVyrobnaOperacia), CriteriaOperator.Parse("Kod=?", strKod)) Then Continue For

            ' The class is found by IDTriedy, and a row whose class was not imported or does not
            ' exist is skipped silently.
            Trieda = uow.FindObject(Of tPracaTrieda)(CriteriaOperator.Parse("IDTriedy=?", strIDTrieda))
            If Trieda Is Nothing Then Continue For

            Dim Vyrobna_operacia As New DC.tVyrobnaOperacia(uow)
            Vyrobna_operacia.Kod = strKod
            Vyrobna_operacia.Nazov = strNazov
            Vyrobna_operacia.Trieda = Trieda
            ' Decimal.TryParse uses the current culture, so the decimal separator in the cell must
            ' match the system settings. On failure the error is counted and logged, but the
            ' operation is still created and committed without that value.
            If strNormoEura.IsNotEmpty Then
                If Not Decimal.TryParse(strNormoEura, numNormoEura) Then
                    BolaChybaNejaka += 1
                    zapisLogovyRiadok(String.Format("Na riadku {0} sa NormoEurá  nepodarilo konvertovať na desatinné číslo", i))
                Else
                    Vyrobna_operacia.VfpNk = numNormoEura
                End If
            End If
            ' The norm minutes are handled the same way as the norm euros, independently of each
            ' other.
            If strNormoMinuty.IsNotEmpty Then
                If Not Decimal.TryParse(strNormoMinuty, numNormoMinuty) Then
                    BolaChybaNejaka += 1
                    zapisLogovyRiadok(String.Format("Na riadku {0} sa NormoMinúty  nepodarilo konvertovať na desatinné číslo", i))
                Else
                    Vyrobna_operacia.VfpNm = numNormoMinuty
                End If
            End If

            zaznamCounter += 1
            AplikaciaWin.SplashUpdate(String.Format("Kód operácie: {0}", strKod), "", zaznamCounter, False)

            zaznamov += 1

            uow.CommitChanges()

        Next
        KoniecLogSubor(zaznamov, False)
        ukazLogovySubor()
    End Sub


    ''' <summary>
    ''' Import Triedy Prace
    ''' </summary>
    ''' <param name="openFileDialog"></param>
    Private Sub ImportXlsPracaTrieda(openFileDialog As OpenFileDialog)
        Dim bolNaVyrobneOperacie As Boolean = True
        Dim xPathSheet As String = "ImportXLS/TriedyPrace/"
        Dim xPathStlpce As String = String.Format("{0}Stlpce/", xPathSheet)
        PripravLogSubor()
        Dim zaznamov As Integer = 0

        ' The True argument tries the dedicated TriedyPrace sheet first. When it is absent, the
        ' classes are read from the production-operations sheet instead. That sheet carries them
        ' in columns with a Trieda suffix.
        If Not SetSheet(openFileDialog, xPathSheet, True) Then
            xPathSheet = "ImportXLS/VyrobneOperacie/"
            xPathStlpce = String.Format("{0}Stlpce/", xPathSheet)
            If Not SetSheet(openFileDialog, xPathSheet, False) Then Exit Sub
        Else
            bolNaVyrobneOperacie = False
        End If

        Dim numMaxPocetZaznamov As Integer = GetNodeValue(xDoc, xPathSheet, "MaxPocetZaznamov")
        Dim numPrvyRiadokDat As Integer = GetNodeValue(xDoc, xPathSheet, "PrvyRiadokDat")
        Dim zaznamCounter As Integer = 0

        Dim uow As New DC.UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False

        AplikaciaWin.SplashInit(numMaxPocetZaznamov, "Import dát z Excelu", "Triedy práce", "", True, False)

        Dim strIDTriedy As String, strPopis As String, dblSadzba As Double, strDatum As Date
        Dim PrTr As DC.tPracaTrieda
        Dim colunnID, columnPopis, columnSadzba, columnDatum As String

        colunnID = "Id"
        columnPopis = "Popis"
        columnSadzba = "Sadzba"
        columnDatum = "Datum"

        ' On the operations sheet the class columns use different names, so the suffixed mapping
        ' is chosen once before the loop.
        If bolNaVyrobneOperacie Then
            colunnID = "IdTrieda"
            columnPopis = "PopisTrieda"
            columnSadzba = "SadzbaTrieda"
            columnDatum = "DatumTrieda"
        End If

        For i As Integer = numPrvyRiadokDat To numMaxPocetZaznamov + numPrvyRiadokDat

            strIDTriedy = DajHodnotuStlpca(i, xPathStlpce, colunnID)
            strPopis = DajHodnotuStlpca(i, xPathStlpce, columnPopis)
            Try
                ' CDbl throws on an empty or non-numeric cell, which falls back to zero. That
                ' makes the row fail the filter below.
                dblSadzba = CDbl(DajHodnotuStlpca(i, xPathStlpce, columnSadzba))
            Catch ex As Exception
                '  vo VO sa opakujú triedy ale bez sadzby a dátumu
                dblSadzba = 0
            End Try
            Try
                ' A missing or unparsable date falls back to the current time rather than skipping
                ' the row.
                strDatum = CDate(DajHodnotuStlpca(i, xPathStlpce, columnDatum))
            Catch ex As Exception
                ' vo VO sa opakujú triedy ale bez dátumu
                strDatum = Date.Now
            End Try
            ' A zero rate excludes the row. On the operations sheet, repeated class rows without a
            ' rate are therefore ignored and only the rows carrying a rate create classes.
            If (String.IsNullOrEmpty(strIDTriedy) OrElse String.IsNullOrEmpty(strPopis)) OrElse dblSadzba = 0 Then
                Continue For
            End If

            ' Uniqueness is by class ID together with description, so the same ID with a different
            ' description creates another class.
            If JeDuplicita(uow, GetType(DC.tPracaTrieda), CriteriaOperator.Parse("IDTriedy=? And Popis=?", strIDTriedy, strPopis)) Then Continue For


            PrTr = New DC.tPracaTrieda(uow)
            PrTr.IDTriedy = strIDTriedy
            PrTr.Popis = strPopis
            PrTr.Sadzba = dblSadzba
            PrTr.Datum = strDatum

            zaznamCounter += 1
            AplikaciaWin.SplashUpdate(String.Format("Popis triedy práce: {0}", strPopis), "", zaznamCounter, False)

            zaznamov += 1

            uow.CommitChanges()

        Next
        KoniecLogSubor(zaznamov, False)
        ukazLogovySubor()
    End Sub

    ''' <summary>
    ''' 3. Import Artikle
    ''' </summary>
    ''' <param name="openFileDialog"></param>
    Private Sub ImportXlsArtikle(openFileDialog As OpenFileDialog)

        ' The whole import is confirmed through Otazocka before any sheet is selected.
        If Not Otazocka(openFileDialog, "Artikle") Then Exit Sub

        Const xPath As String = "ImportXLS/Artikle/"
        Dim xPathStlpce As String = String.Format("{0}Stlpce/", xPath)

        PripravLogSubor()
        Dim zaznamov As Integer = 0

        ' nastav bunky aktualneho selectovaneho sheetu
        If Not SetSheet(openFileDialog, xPath, False) Then Exit Sub

        Dim numMaxPocetZaznamov As Integer = GetNodeValue(xDoc, xPath, "MaxPocetZaznamov")
        Dim numPrvyRiadokDat As Integer = GetNodeValue(xDoc, xPath, "PrvyRiadokDat")
        Dim zaznamCounter As Integer = 0

        Dim uow As New DC.UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = False

        AplikaciaWin.SplashInit(numMaxPocetZaznamov, "Import dát z Excelu", "Artikle", "", True, False)

        Dim strCislo As String, strCisloSub As String, strNazov As String, strNazovSub As String, IcTyp As String
        ' The zero-percent VAT rate is looked up once before the loop and assigned to every new
        ' article. If no such rate exists, articles get Nothing.
        Dim DphSadzba As tDphSadzba = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))

        For i As Integer = numPrvyRiadokDat To numMaxPocetZaznamov + numPrvyRiadokDat

            strCislo = DajHodnotuStlpca(i, xPathStlpce, "Cislo")
            strNazov = DajHodnotuStlpca(i, xPathStlpce, "Nazov")
            IcTyp = DajHodnotuStlpca(i, xPathStlpce, "Typ")

            ' The type cell is required here, but its value is not used further.
            If (String.IsNullOrEmpty(strCislo) OrElse String.IsNullOrEmpty(strNazov)) OrElse
                String.IsNullOrEmpty(IcTyp) Then
                BolaChybaNejaka += 1
                zapisLogovyRiadok(String.Format("Riadok {0}: Číslo, názov a typ musí byť zadané.", i))
                Continue For
            End If

            ' A hyphen after the first character splits off the base number; for example, "123-A"
            ' becomes "123". The name is cut at its first hyphen, so "Stol-biely" becomes "Stol".
            ' A name starting with a hyphen yields an empty name. A number that starts with a
            ' hyphen or has none is kept whole together with the full name.
            If strCislo.IndexOf("-") > 0 Then
                strCisloSub = strCislo.Substring(0, strCislo.IndexOf("-"))
                strNazovSub = If(strNazov.IndexOf("-") >= 0, strNazov.Substring(0, strNazov.IndexOf("-")), strNazov)
            Else
                strCisloSub = strCislo
                strNazovSub = strNazov
            End If

            ' The duplicate check uses the shortened number and name. Variants such as "123-A" and
            ' "123-B" with the same name prefix therefore create one article, and the later rows
            ' are logged as duplicates.
            If JeDuplicita(uow, GetType(DC.tKatalog), CriteriaOperator.Parse("Cislo=? And Nazov=?", strCisloSub, strNazovSub)) Then
                BolaChybaNejaka += 1
                zapisLogovyRiadok(String.Format("Riadok {0}: V čísle a názve je duplicita.", i))
                Continue For
            End If


            Dim Artikel As New tKatalog(uow)
            Artikel.Cislo = strCisloSub
            Artikel.Nazov = strNazovSub
            ' Every imported article is created as a stock item, whatever the type column holds.
            Artikel.Charakter = eCharakterKarty.Skladová
            Artikel.DphSadzba = DphSadzba

            zaznamCounter += 1
            AplikaciaWin.SplashUpdate(String.Format("Názov artikla: {0}", strNazovSub), "", zaznamCounter, False)

            zaznamov += 1

            ' Each article is committed immediately, so the duplicate check in the next row sees
            ' it.
            uow.CommitChanges()

        Next
        KoniecLogSubor(zaznamov, False)
        ukazLogovySubor()
    End Sub

End Class
End Namespace

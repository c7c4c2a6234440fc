' Extends the issued-document grid panel with exports and integrations. It builds fixed-width LIN
' lines for an EDI text export and writes a semicolon-separated Velux CSV itself. It also starts
' MRP XML, SPS, SDS, 123kurier and DPD generation, and creates delivery-note PDFs with an optional
' upload for signing. Most exports first take the marked documents through DajOznacene and stop
' when it gives Nothing; SDS instead reads the OznacX flag from the database. The MRP and Velux
' exports share the DirVeCsv registry value as their starting folder. Option Compare Text makes
' the = and Select Case string comparisons here case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Win.Base
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports Newtonsoft.Json
Imports System.Xml.Serialization
Imports picking.Models
Imports System.Text
Imports ObneDor.NmvsApiClient
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty


Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits uPanelGrid

#Region " TXT_D_LIN "
    ''' <summary>
    ''' Builds one LIN record for a document line by appending each field in a fixed order, with its
    ''' width passed to EdiNastavDlzkuLeft or EdiNastavDlzkuRight, so a field's position depends on
    ''' every width before it. poradie is written first as the running line number. sarzabb, when
    ''' given, supplies the quantity, batch and expiry dates for one batch of the line. modifikacia
    ''' 6 blanks the pack count, document date, order number, invoice number and second price.
    ''' </summary>
    Private Function VratTXTD_LIN(ByVal polozka As tPolFS, ByVal poradie As Integer, ByVal CisloDL As String, ByVal modifikacia As Integer, sarzabb As Data.tPolFsSarza) As String
        Dim pVete As String = ""
        Dim pPom As String = ""

        pVete = "LIN"

        pPom = poradie.ToString
        pVete &= EdiNastavDlzkuLeft(pPom, 6)

        ' A missing catalogue item or an empty EAN gives an empty field instead of an error; the
        ' catalogue number below is handled the same way.
        pPom = If(polozka.Katalog Is Nothing, "", If(polozka.Katalog.EAN.IsNotEmpty, polozka.Katalog.EAN, ""))
        pVete &= EdiNastavDlzkuRight(pPom, 25)

        pPom = If(polozka.Katalog Is Nothing, "", If(polozka.Katalog.Cislo.IsNotEmpty, polozka.Katalog.Cislo, ""))
        pVete &= EdiNastavDlzkuRight(pPom, 25)

        pPom = "Z"
        pVete &= EdiNastavDlzkuRight(pPom, 4)

        If modifikacia = 6 Then
            pPom = ""
        Else
            pPom = If(polozka.Katalog Is Nothing, "", If(polozka.Katalog.PocetMJ <> 0, polozka.Katalog.PocetMJ.ToStringInvariant(3, 3), ""))
        End If
        pVete &= EdiNastavDlzkuLeft(pPom, 12)

        ' Foreign-currency documents write the foreign-currency net price, others the domestic
        ' one; the second price field near the end makes the same choice.
        pPom = If(polozka.DokladVE.CudziaMena, polozka.CmCenaBezDph, polozka.CenaBezDph).ToStringInvariant(4, 4)
        pVete &= EdiNastavDlzkuLeft(pPom, 12)

        ' With no VAT rate the field is left empty rather than written as zero.
        pPom = If(polozka.DphSadzba Is Nothing, "", polozka.DphSadzba.Percento.ToStringInvariant(2, 2))
        pVete &= EdiNastavDlzkuLeft(pPom, 5)

        ' With a batch, its quantity replaces the line's Vydaj_mj.
        If sarzabb Is Nothing Then
            pPom = polozka.Vydaj_mj.ToStringInvariant(3, 3)
        Else
            pPom = sarzabb.Mnozstvo.ToStringInvariant(3, 3)
        End If
        ' With selridex the line's Vydaj overrides both the batch quantity and Vydaj_mj.
        If ADE.SpolocneAppDataEcoSun.selridex Then pPom = polozka.Vydaj.ToStringInvariant(3, 3)

        pVete &= EdiNastavDlzkuLeft(pPom, 12)

        If ADE.SpolocneAppDataEcoSun.Galratro OrElse ADE.SpolocneAppDataEcoSun.Velvovik Then
            ' For Galratro or Velvovik the movement unit wins, falling back to the line unit and
            ' then "ks". Other setups write an empty code when the line has no unit.
            pPom = If(polozka.MjPohybu Is Nothing, If(polozka.MJ Is Nothing, "ks", polozka.MJ.Kod), polozka.MjPohybu.Kod)
            pVete &= EdiNastavDlzkuRight(pPom, 3, True)
        Else
            pPom = If(polozka.MJ Is Nothing, "", polozka.MJ.Kod)
            pVete &= EdiNastavDlzkuRight(pPom, 3)
        End If

        If sarzabb Is Nothing Then pPom = "" Else pPom = sarzabb.Sarza
        pVete &= EdiNastavDlzkuRight(pPom, 15, Not ADE.SpolocneAppDataEcoSun.Velvovik)

        ' The document date is written as yyyyMMdd, or as an empty field when the document has no
        ' date.
        If modifikacia = 6 Then
            pPom = ""
        Else
            pPom = If(polozka.DokladVE.Datum.IsNotEmpty, polozka.DokladVE.Datum.ToString("yyyyMMdd"), "")
        End If
        pVete &= EdiNastavDlzkuRight(pPom, 8)

        ' Without a batch, both expiry fields stay empty; with one, the batch expiry is written
        ' into two consecutive 8-wide fields.
        If sarzabb Is Nothing Then
            pPom = If(polozka.DokladVE.Datum.IsNotEmpty, polozka.DokladVE.Datum.ToString("yyyyMMdd"), "")
            pPom = ""
        Else
            pPom = sarzabb.Exspiracia.ToString("yyyyMMdd")
        End If
        pVete &= EdiNastavDlzkuRight(pPom, 8)

        If sarzabb Is Nothing Then
            pPom = If(polozka.DokladVE.Datum.IsNotEmpty, polozka.DokladVE.Datum.ToString("yyyyMMdd"), "")
            pPom = ""
        Else
            pPom = sarzabb.Exspiracia.ToString("yyyyMMdd")
        End If
        pVete &= EdiNastavDlzkuRight(pPom, 8)

        pPom = ""

        If modifikacia <> 6 Then
            ' Only the last linked order's number survives the loop. With selridex the external
            ' order number replaces VS_OBJ. If the result is empty, the document's own external
            ' order number is used.
            For Each objednavka As tDokladOPF2FS In polozka.DokladVE.Objednavky
                pPom = objednavka.Objednavka.VS_OBJ
                If ADE.SpolocneAppDataEcoSun.selridex Then pPom = objednavka.Objednavka.CisloExternejOBJ
            Next

            If pPom.IsEmpty Then
                If Not polozka.DokladVE.CisloExternejOBJ Is Nothing Then pPom = polozka.DokladVE.CisloExternejOBJ
            End If
        End If

        pVete &= EdiNastavDlzkuRight(pPom, 15)


        ' An invoice number of 0 is written as an empty field, not as "0".
        If modifikacia = 6 Then
            pPom = ""
        Else
            pPom = If(CType(polozka.DokladVE, tDokladFS).CisloFa = 0, "", CType(polozka.DokladVE, tDokladFS).CisloFa.ToString)
        End If
        pVete &= EdiNastavDlzkuRight(pPom, 15)

        ' A name longer than 45 characters keeps only its first 44. For example, a 50-character
        ' name is cut by Substring(0, 44) to 44 characters before it goes into the 45-wide field.
        If polozka.Nazov.Length > 45 Then
            pPom = If(polozka.Nazov.Length > 45, polozka.Nazov.Substring(0, 44), "")
        Else
            pPom = polozka.Nazov
        End If
        pVete &= EdiNastavDlzkuRight(pPom, 45)

        If modifikacia = 6 Then
            pPom = ""
        Else
            pPom = If(polozka.DokladVE.CudziaMena, polozka.CmCenaBezDph, polozka.CenaBezDph).ToStringInvariant(2, 2)
        End If
        pVete &= EdiNastavDlzkuLeft(pPom, 12)

        ' An empty field of width 8 is appended here in every mode.
        pPom = ""
        pVete &= EdiNastavDlzkuRight(pPom, 8)

        If modifikacia = 6 Then
            pPom = ""
        Else
            pPom = ""
            pVete &= EdiNastavDlzkuRight(pPom, 18)
        End If
        Return pVete
    End Function
#End Region

    Private Sub BarButtonMRP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonMRP.ItemClick
        ExportMRP()
    End Sub

    ''' <summary>
    ''' Asks for the marked documents, then for a target folder. The dialog starts at the folder
    ''' remembered under DirVeCsv or, when none is stored, the user's Documents folder. The XML
    ''' exporter is then called in this order: SetSourceObject, VytvorXML, otvorTargetXml,
    ''' PrelozDoCielovehoAdresare(True). Cancelling the dialog only resets the cursor.
    ''' </summary>
    Private Sub ExportMRP()
        Dim oznacene As XPCollectionSun = DajOznacene("Export faktúr do .XML súboru")
        If oznacene Is Nothing Then Exit Sub
        ' Registry.GetValue returns the given default "" when the value is missing and Nothing
        ' when the key is missing; both cases fall back to Documents.
        Dim cestastr As String = CType(Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", ""), String)
        If String.IsNullOrEmpty(cestastr) Then
            cestastr = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        Dim DialogFolder As New FolderBrowserDialog
        DialogFolder.SelectedPath = cestastr
        If DialogFolder.ShowDialog = DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            Dim exportdoXML As New ExportToXmlMRP(oAplikaciaData, cestastr)
            exportdoXML.SetSourceObject(oznacene)
            exportdoXML.VytvorXML()
            exportdoXML.otvorTargetXml()
            exportdoXML.PrelozDoCielovehoAdresare(True)
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns Nothing when DajOznacene gives Nothing, so callers can stop. Otherwise it keeps only
    ''' the tDokladVE items of the marked collection and drops any other type.
    ''' </summary>
    Private Function DajOznaceneDoklady(pNadpisOkna As String, Optional pTextTlacitka As String = "Generovať") As List(Of tDokladVE)
        Dim oznacene As XPCollectionSun = CType(DajOznacene(pNadpisOkna, pTextTlacitka, Nothing, True), XPCollectionSun)
        If oznacene Is Nothing Then Return Nothing
        Return oznacene.OfType(Of tDokladVE)().ToList()
    End Function

    Private Sub SPS_Generovanie()
        ' The SPS folder setting is checked before the selection dialog, so with no path set the
        ' user is never asked for documents.
        If ADE.Nastavenia.GlobalOasis.SPSAdresar.IsEmpty Then
            Vystraha("V parametroch SPS nie je nastavená cesta!")
            Exit Sub
        End If

        Dim doklady = DajOznaceneDoklady("Export faktúr do .csv súboru", "Exportovať")
        If doklady Is Nothing Then Exit Sub

        ' The Boolean returned by Generovat chooses between the success notice and the error.
        Dim gen As GenerovanieSPS = New GenerovanieSPS(ADE, doklady)
        If gen.Generovat Then
            Oznam("Generovanie pre SPS bolo úspešné.")
        Else
            Zakaz("Generovanie pre SPS zlyhalo!")
        End If
    End Sub

    ''' <summary>
    ''' pouziCzApi is passed unchanged to the generator.
    ''' </summary>
    Private Sub Kurier123_API_Generovanie(Optional pouziCzApi As Boolean = False)
        Dim nadpis = "Generovanie 123kurier objednávok"

        Dim doklady = DajOznaceneDoklady(nadpis)
        If doklady Is Nothing Then Exit Sub

        ' The list window is shown and DoEvents lets it paint before Generovat runs on the UI
        ' thread. The grid is refreshed only after generation finishes.
        ListInicializacia(nadpis)
        OknoList.StartPosition = FormStartPosition.CenterScreen
        OknoList.ShowInTaskbar = True
        ListShow()
        Application.DoEvents()

        Dim gen As Generovanie123kurier = New Generovanie123kurier(ADE, doklady, pouziCzApi)
        gen.Generovat()

        RefreshGrid()
        ListShowDialog(False)
    End Sub

    ''' <summary>
    ''' Follows the same sequence as the 123kurier generation, using GenerovanieDPD.
    ''' </summary>
    Private Sub DPD_API_Generovanie()
        Dim nadpis = "Generovanie DPD objednávok"

        Dim doklady = DajOznaceneDoklady(nadpis)
        If doklady Is Nothing Then Exit Sub

        ListInicializacia(nadpis)
        OknoList.StartPosition = FormStartPosition.CenterScreen
        OknoList.ShowInTaskbar = True
        ListShow()
        Application.DoEvents()

        Dim gen As GenerovanieDPD = New GenerovanieDPD(ADE, doklady)
        gen.Generovat()

        RefreshGrid()
        ListShowDialog(False)
    End Sub

    Private Sub BarButtonItemVelux_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVelux.ItemClick
        ExportVelux()
    End Sub

    ''' <summary>
    ''' Writes one CSV for all marked documents, with one row per qualifying line. A line qualifies
    ''' when its stock card's catalogue item matches the Velux catalogue through JeVelux.
    ''' </summary>
    Private Sub ExportVelux()
        Dim oznacene As XPCollectionSun = DajOznacene("Export faktúr do .TXT súboru pre Velux")
        If oznacene Is Nothing Then Exit Sub
        Dim cestastr As String = CType(Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", ""), String)
        If String.IsNullOrEmpty(cestastr) Then
            cestastr = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        ' IdPredajcu and VeluxKatalog are replaced by the GlobalOasis settings a few lines below.
        ' katalogoveCislo is set before every written row.
        Dim IdPredajcu As String = "IdPredajcu"
        Dim VeluxKatalog As String = "Velux"
        Dim jednotky As String = "1"
        Dim katalogoveCislo As String = "1230"
        Dim katalog As String = ""
        IdPredajcu = ADE.Nastavenia.GlobalOasis.VeluxIdPredajcu
        VeluxKatalog = ADE.Nastavenia.GlobalOasis.VeluxKatalog
        Dim DialogFolder As New FolderBrowserDialog
        DialogFolder.SelectedPath = cestastr

        If DialogFolder.ShowDialog = DialogResult.OK Then
            Cursor = Cursors.WaitCursor

            ' The file name is built from the seller ID and the current date, so seller ID V1
            ' gives V1_, then the date as yyyyMMdd, then .csv. FileMode.Create replaces a file of
            ' the same name written earlier that day.
            Dim nazovSuboru As String = IdPredajcu & "_" & Now.ToString("yyyyMMdd") & ".csv"
            Dim path As String = IO.Path.Combine(DialogFolder.SelectedPath, nazovSuboru)
            Dim output As New FileInfo(path)
            ' Code page 1250 is the Windows Central European encoding, so Slovak characters are
            ' written as single bytes.
            Dim writer As New System.IO.StreamWriter(output.Open(FileMode.Create), System.Text.Encoding.GetEncoding(1250))
            Dim datum As String
            For Each oDoklad As tDokladVE In oznacene
                datum = ""
                ' A document without a date writes an empty last column on each of its rows.
                If CType(oDoklad, tDokladFenrevelShop).Datum.IsNotEmpty Then
                    datum = CType(oDoklad, tDokladFenrevelShop).Datum.ToString("yyyyMMdd")
                Else
                    datum = ""
                End If
                ' Lines are taken in PoradieRiadku order. A line is skipped when its net price,
                ' VAT and Vydaj are all zero.
                For Each polFA In CType(oDoklad, tDokladFS).Polozky.Cast(Of tPolFS)().OrderBy(Function(x) x.PoradieRiadku)
                    If polFA.CenaBezDph = 0 And polFA.CenaDph = 0 And polFA.Vydaj = 0 Then Continue For
                    ' These checks cover Katalog and Kategoria3, which JeVelux reads outside
                    ' EvvevioSaldo mode.
                    If polFA.SkladKarta IsNot Nothing Then
                        If polFA.SkladKarta.Katalog IsNot Nothing Then
                            If polFA.SkladKarta.Katalog.Kategoria3 IsNot Nothing Then
                                If JeVelux(VeluxKatalog, polFA) Then
                                    ' ToLower together with Option Compare Text matches units
                                    ' regardless of case, so "M2" gives "4". A unit not in the
                                    ' list keeps the code from the previous written row, or "1"
                                    ' for the first row.
                                    Select Case polFA.MJ.Kod.ToLower
                                        Case "ks"
                                            jednotky = "1"
                                        Case "bm"
                                            jednotky = "2"
                                        Case "m"
                                            jednotky = "3"
                                        Case "m2"
                                            jednotky = "4"
                                        Case "mm"
                                            jednotky = "5"
                                        Case "krabica"
                                            jednotky = "6"
                                        Case "pár"
                                            jednotky = "7"
                                        Case "rola"
                                            jednotky = "8"
                                        Case "deň"
                                            jednotky = "9"
                                        Case "cm"
                                            jednotky = "10"
                                        Case "kg"
                                            jednotky = "11"
                                        Case "týždeň"
                                            jednotky = "12"
                                        Case "balenie"
                                            jednotky = "13"
                                        Case "liter"
                                            jednotky = "14"
                                        Case "mililiter"
                                            jednotky = "15"
                                    End Select
                                    ' EvvevioSaldo writes the catalogue number and a fixed
                                    ' "Velux". Other setups write the catalogue item name and the
                                    ' configured Velux catalogue.
                                    If ADE.SpolocneAppData.EvvevioSaldo Then
                                        katalogoveCislo = polFA.SkladKarta.Katalog.KatalogoveCislo
                                        katalog = "Velux"
                                    Else
                                        katalogoveCislo = polFA.SkladKarta.Katalog.Nazov
                                        katalog = VeluxKatalog
                                    End If
                                    ' Semicolon-separated columns: seller ID; catalogue; customer
                                    ' organisation EAN; catalogue number or name; Vydaj; unit
                                    ' code; document date.
                                    writer.WriteLine(IdPredajcu & ";" & katalog & ";" & CType(oDoklad, tDokladFenrevelShop).Organizacia.EAN & ";" & katalogoveCislo & ";" & polFA.Vydaj.ToString & ";" & jednotky & ";" & datum)
                                End If
                            End If
                        End If
                    End If
                Next
            Next
            writer.Dispose()
            writer.Close()
            ' Placeholder {1} receives the number of marked documents.
            If Info.Yn("Export ukončený.", String.Format("Do priečinka {0} boli vygenerované súbory ({1})", DialogFolder.SelectedPath, oznacene.Count), "Otvoriť priečinok?") Then
                Systemove.OtvorPriecinok(DialogFolder.SelectedPath)
            End If
        End If
        ' Stores the dialog's folder under DirVeCsv, where both this export and the MRP export
        ' start next time.
        Microsoft.Win32.Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeCsv", DialogFolder.SelectedPath)
        RefreshGrid()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' EvvevioSaldo compares the main supplier's organisation name, otherwise the category 3 name.
    ''' Option Compare Text makes the comparison case-insensitive.
    ''' </summary>
    Private Function JeVelux(VeluxKatalog As String, polozkaFA As tPolFS) As Boolean
        If ADE.SpolocneAppData.EvvevioSaldo Then
            Return (polozkaFA.SkladKarta.Katalog.HlavnyDodavatel.Organizacia.Nazov = VeluxKatalog)
        Else
            Return (polozkaFA.SkladKarta.Katalog.Kategoria3.Nazov = VeluxKatalog)
        End If
    End Function

    Private Sub BarButtonItemTerminalEan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTerminalEan.ItemClick
        ' DirectCast throws InvalidCastException when oAplikaciaWin is not an AplikaciaWinEcoSun.
        TerminalEan.ExportZoznamDokladov(Of tDokladVE)(DirectCast(oAplikaciaWin, AplikaciaWinEcoSun), Uow, GridView)
    End Sub

    Private Sub BarButtonItemFVaPrilohy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFVaPrilohy.ItemClick
        VytvorPDFOdosliAjPrilohy()
    End Sub

    Private Sub BarButtonItemGenerovatPDF_DL_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatPDF_DL.ItemClick
        ' Saves only the delivery-note PDF, with report 131; no upload follows.
        VytvorPDF_DL(pAjPrinoRel:=False)
    End Sub

    Private Sub BarButtonItemGenerovatPDF_DL_PrinoRel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatPDF_DL_PrinoRel.ItemClick
        VytvorPDF_DL(pAjPrinoRel:=True, pReportIndex:=144)
    End Sub

    ''' <summary>
    ''' Report 131 is the default; the PrinoRel button uses 144. Upload happens only when the PDF
    ''' was created, upload was requested and PrinoRel is configured. A missing configuration ends
    ''' without a message. A non-negative upload result counts as success.
    ''' </summary>
    Private Sub VytvorPDF_DL(ByVal pAjPrinoRel As Boolean, Optional ByVal pReportIndex As Integer = 131)
        Dim vstFileName As String = String.Empty
        Dim crpCiel As PrinoRelPodpisovaniePDF
        Dim overenie As Integer
        Dim chyba As String = String.Empty

        If EditDoklad Is Nothing Then Exit Sub
        'uloz subor PDF dokladu "dodací list" podla nastaveneho vzhladu dodacieho listu pod menom DL-cislo.PDF
        If Not SpolFunES.AutomatGenerovaniePDF_DL(EditDoklad, Me, pReportIndex, vstFileName) Then Exit Sub
        If Not pAjPrinoRel Then Exit Sub 'ak nechcem nahrat subor do PrinoRel, tak koncim

        If Not PrinoRelPodpisovaniePDF.JeNastavene(ADE) Then Exit Sub 'PrinoRel nie je nastavene

        ' URL, name, password and template ID come from the current user's settings.
        crpCiel = New PrinoRelPodpisovaniePDF(ADE, ADE.Nastavenia.Uzivatel.PrinoRelUrl, ADE.Nastavenia.Uzivatel.PrinoRelMeno, ADE.Nastavenia.Uzivatel.PrinoRelHeslo, ADE.Nastavenia.Uzivatel.PrinoRelSablonaId)
        overenie = crpCiel.Upload(vstFileName, EditDoklad, chyba)
        If overenie >= 0 Then
            Oznam("Odoslanie dokladu na podpis bolo úspešné.")
        Else
            Zakaz("Odoslanie dokladu na podpis zlyhalo!", chyba)
        End If
    End Sub

    Private Sub VytvorPDFOdosliAjPrilohy()
        If EditDoklad Is Nothing Then Exit Sub

        ' Runs only when Feva is set or a PDF generation path is configured. Or evaluates both
        ' sides of the condition.
        If Not (ADE.SpolocneAppDataEcoSun.Feva Or ADE.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF.IsNotEmpty) Then Exit Sub

        ' Documents of any other type produce nothing.
        If TypeOf EditDoklad Is tDokladVE Then
            ' The flag is True only for the duration of this call and is reset right after, so
            ' other PDF generations from this panel run with it False.
            PribalitAjPrilohyKariet = True
            SpolFunES.AutomatGenerovaniePDF(EditDoklad, Me, False, False, "", False, FakturaTlacakFV.FakturaSPrilohami)
            PribalitAjPrilohyKariet = False
        End If

    End Sub

    Protected Overrides Sub NastavCustomCellRepository(e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs)
        ' Only the BalikStitokUrl column gets the "http" tag. The tag is set again each time a
        ' cell editor is requested for that column.
        If e.Column.FieldName = "BalikStitokUrl" Then
            e.Column.Tag = "http"
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other exports, documents come from a database query on OznacX = "X" through a new
    ''' unit of work, not from the selection dialog.
    ''' </summary>
    Private Sub SDS_GenerovanieCSV()
        If ADE.Nastavenia.GlobalOasis.SDSAdresar.IsEmpty Then
            Vystraha("V parametroch SDS nie je nastavená cesta!")
            Exit Sub
        End If

        Dim DokladyNaGenerovanie As List(Of tDokladVE)   'doklady, ktore treba zosielat
        Dim uowGeneratorSQL As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaData)

        Dim sQl As New XPQuery(Of tDokladVE)(uowGeneratorSQL)
        Dim gen As GenerovanieSDS
        DokladyNaGenerovanie = (From dok In sQl Where dok.OznacX = "X" Select dok).ToList

        ' With no marked documents, the edited document is used instead. With neither, an empty
        ' list is passed to the generator.
        If DokladyNaGenerovanie.Count = 0 Then
            If EditDoklad IsNot Nothing Then DokladyNaGenerovanie.Add(EditDoklad)
        End If

        gen = New GenerovanieSDS(ADE, DokladyNaGenerovanie)

        ' Success ends without a message; only a failure is reported.
        If gen.Generovat Then
            Exit Sub
        Else
            Zakaz("Generovanie pre SDS zlyhalo!")
        End If
    End Sub

    Private Sub BarButtonItemSDSgenerovanieCSV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSDSgenerovanieCSV.ItemClick
        SDS_GenerovanieCSV()
    End Sub

End Class
End Namespace

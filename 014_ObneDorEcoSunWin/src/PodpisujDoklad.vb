Imports System.IO
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports UglyToad.PdfPig
Imports UglyToad.PdfPig.Core
Imports UglyToad.PdfPig.Writer

''' <summary>
''' Signing of a printed document on the signature pad ("Odoslať dokument na podpis" in the print dialogs of
''' delivery notes, orders, issue slips and complaint protocols): the document is printed to PDF through its print
''' tree, the customer signs on the pad (029 PodpisovanieWacom), the signature image is put on the PDF at the
''' place label the caller names (e.g. "Podpis odberateľa"), and the signed PDF is handed to the caller's callback,
''' which stores it as the document's attachment in its own unit of work.
''' </summary>
Public Class PodpisujDoklad

    Private ReadOnly oAplikaciaWin As AplikaciaWin
    Private ReadOnly Uow As UnitOfWorkSun
    Private ReadOnly LicencnyKluc As String

    ''' <summary>Width of the placed signature in PDF points (the height follows the image's proportions).</summary>
    Private Const SirkaPodpisu As Double = 150

    Public Sub New(lAplikaciaWin As AplikaciaWin, lUow As UnitOfWorkSun, lLicencnyKluc As String)
        oAplikaciaWin = lAplikaciaWin
        Uow = lUow
        LicencnyKluc = lLicencnyKluc
    End Sub

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(If(Uow?.AplikaciaData, oAplikaciaWin.AplikaciaData), AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Prints pDoklad to PDF (or takes the given pCestaPdf), lets it be signed and hands the signed PDF to pPriloz.
    ''' </summary>
    ''' <param name="pCestaPdf">An already printed PDF of the document; Nothing or empty prints it now.</param>
    ''' <param name="pPanel">Panel of the document's list, whose type picks the print tree's reports.</param>
    ''' <param name="pIndex">Report index in the print tree (used when pIndexZostavy is Nothing).</param>
    ''' <param name="pTypDokladu">Object type the panel prints.</param>
    ''' <param name="pOznacenie">Name of the document kind (e.g. "DL", "Výdajka"); it starts the attachment name.</param>
    ''' <param name="pKdeUmiestnitPodpis">Label printed on the document where the signature goes; also shown on the pad.</param>
    ''' <param name="pPriloz">Stores the signed PDF: (unit of work, document, path of the signed PDF, attachment name).</param>
    ''' <param name="pVytvorTlacakObjekt">Builds the print tree of the module (parameters, report index, application).</param>
    ''' <param name="pIndexZostavy">Report chosen in the print dialog, if any.</param>
    ''' <returns>True when the signed PDF was attached.</returns>
    Public Function PodpisAPriloz(Of T)(pCestaPdf As String, pPanel As uPanelGrid, pDoklad As T, pIndex As Integer, pTypDokladu As Type,
                                         pOznacenie As String, pKdeUmiestnitPodpis As String,
                                         pDajOid As Func(Of T, Object), pDajCislo As Func(Of T, String),
                                         pPriloz As Action(Of UnitOfWorkEcoSun, T, String, String),
                                         pVytvorTlacakObjekt As Func(Of TlacakParametreEcoSun, Integer, AplikaciaWinEcoSun, TlacakObjekt),
                                         Optional pIndexZostavy As Integer? = Nothing) As Boolean
        If pDoklad Is Nothing Then Return False

        Dim cislo As String = If(pDajCislo(pDoklad), String.Empty)
        Dim nazov As String = String.Join(" ", {pOznacenie, cislo, "podpísaný"}.Where(Function(s) Not String.IsNullOrEmpty(s)))
        For Each znak In Path.GetInvalidFileNameChars()
            nazov = nazov.Replace(znak, "_"c)
        Next

        Dim pracovnyAdresar As String = Path.Combine(Path.GetTempPath(), "ObneDorPodpis", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(pracovnyAdresar)
        Try
            ' 1. PDF dokladu
            Dim pdf As String = pCestaPdf
            If String.IsNullOrEmpty(pdf) OrElse Not File.Exists(pdf) Then
                pdf = VytlacDoPdf(pPanel, pDoklad, pDajOid(pDoklad), pTypDokladu, If(pIndexZostavy, pIndex), nazov, pracovnyAdresar, pVytvorTlacakObjekt)
            End If
            If String.IsNullOrEmpty(pdf) Then
                Info.Vystraha("PDF súbor dokladu sa nevytvoril, doklad nie je možné podpísať.")
                Return False
            End If

            ' 2. Podpis na podpisovom zariadení
            Dim vysledok As VysledokPodpisu
            Try
                Dim zariadenie As New PodpisovanieWacom(LicencnyKluc)
                vysledok = zariadenie.ZachytitPodpisABiometriuDoPamete(messageSign:=If(String.IsNullOrEmpty(pKdeUmiestnitPodpis), "Podpíšte sa a stlačte OK.", pKdeUmiestnitPodpis),
                                                                         why:=String.Join(" ", {pOznacenie, cislo}).Trim())
            Catch ex As OperationCanceledException
                Return False
            Catch ex As Exception
                Info.Vystraha("Podpis sa nepodaril.", ex.Message)
                Return False
            End Try
            If vysledok Is Nothing OrElse Not vysledok.MaObrazok Then
                Info.Vystraha("Podpis sa nepodaril.")
                Return False
            End If

            ' 3. Podpis do PDF
            Dim podpisanyPdf As String = Path.Combine(pracovnyAdresar, nazov & ".pdf")
            VlozPodpisDoPdf(pdf, vysledok.ObrazokPNG, pKdeUmiestnitPodpis, podpisanyPdf)

            ' 4. Príloha dokladu
            Using uowPriloha As New UnitOfWorkEcoSun(ADE)
                pPriloz(uowPriloha, pDoklad, podpisanyPdf, nazov)
            End Using
            Return True

        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, ADE)
            Info.Vystraha("Podpísaný doklad sa nepodarilo priložiť.", ex.Message)
            Return False
        Finally
            Try
                Directory.Delete(pracovnyAdresar, True)
            Catch
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Prints the document through the module's print tree straight to a PDF file in pAdresar (as the automatic
    ''' PDF generation does) and returns the file's path, Nothing when none was written.
    ''' </summary>
    Private Function VytlacDoPdf(Of T)(pPanel As uPanelGrid, pDoklad As T, pOid As Object, pTypDokladu As Type, pIndex As Integer, pNazov As String, pAdresar As String,
                                       pVytvorTlacakObjekt As Func(Of TlacakParametreEcoSun, Integer, AplikaciaWinEcoSun, TlacakObjekt)) As String
        Dim app = CType(oAplikaciaWin, AplikaciaWinEcoSun)
        Using uowTlac As New UnitOfWorkEcoSun(ADE)
            Dim panel = If(pPanel, New uPanelGrid)
            panel.oAplikaciaWin = oAplikaciaWin
            panel.oAplikaciaData = ADE
            panel.Uow = uowTlac
            panel.PomObjectType = pTypDokladu
            panel.defVolbaTlacak = pIndex

            ' The document is read again in the print's own session.
            Dim doklad = TryCast(If(pOid Is Nothing, Nothing, uowTlac.GetObjectByKey(pDoklad.GetType(), pOid)), XPObjectObneDor)
            If doklad Is Nothing Then doklad = TryCast(pDoklad, XPObjectObneDor)

            Dim param As New paramPreTlacak With {
                .coRobit = eTypCoTlacak.ExportToPDF,
                .ObjectKonkretnejTlace = doklad,
                .CestaPreGenerovaniePDF = Retazce.AddBs(pAdresar),
                .NazovSuboru = pNazov,
                .PocetKopii = 1}

            Dim tlacakObjekt = pVytvorTlacakObjekt(New TlacakParametreEcoSun(panel, oAplikaciaWin), pIndex, app)
            Using tlacakF As New TlacakForm(oAplikaciaWin, tlacakObjekt)
                tlacakF.oParamPreTlacak = param
                tlacakF.NeprepinajNic = True
                tlacakF.RozhodniCoTlacak()
            End Using
        End Using

        Return New DirectoryInfo(pAdresar).GetFiles("*.pdf", SearchOption.AllDirectories).
            OrderByDescending(Function(f) f.LastWriteTimeUtc).Select(Function(f) f.FullName).FirstOrDefault()
    End Function

    ''' <summary>
    ''' Writes pCiel: the pages of pZdroj with the signature image placed above the text pPopis (the last place it
    ''' stands in the document); without that text, at the bottom right of the last page.
    ''' </summary>
    Private Shared Sub VlozPodpisDoPdf(pZdroj As String, pPodpisPng As Byte(), pPopis As String, pCiel As String)
        Dim sirka As Double = SirkaPodpisu
        Dim vyska As Double
        Using ms As New MemoryStream(pPodpisPng)
            Using obr = System.Drawing.Image.FromStream(ms)
                vyska = sirka * obr.Height / Math.Max(1, obr.Width)
            End Using
        End Using

        Using dokument = PdfDocument.Open(File.ReadAllBytes(pZdroj))
            Dim strana As Integer = dokument.NumberOfPages
            Dim miesto As PdfRectangle? = Nothing

            Dim hladane = If(pPopis, String.Empty).Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) Ocisti(s)).ToArray()
            If hladane.Length > 0 Then
                For i = dokument.NumberOfPages To 1 Step -1
                    Dim slova = dokument.GetPage(i).GetWords().ToList()
                    For j = slova.Count - hladane.Length To 0 Step -1
                        Dim zhoda = True
                        For k = 0 To hladane.Length - 1
                            If Not String.Equals(Ocisti(slova(j + k).Text), hladane(k), StringComparison.CurrentCultureIgnoreCase) Then zhoda = False : Exit For
                        Next
                        If zhoda Then
                            Dim popis = slova(j).BoundingBox
                            miesto = New PdfRectangle(popis.Left, popis.Top + 2, popis.Left + sirka, popis.Top + 2 + vyska)
                            strana = i
                            Exit For
                        End If
                    Next
                    If miesto.HasValue Then Exit For
                Next
            End If

            If Not miesto.HasValue Then
                Dim posledna = dokument.GetPage(strana)
                miesto = New PdfRectangle(posledna.Width - 40 - sirka, 40, posledna.Width - 40, 40 + vyska)
            End If

            Dim builder As New PdfDocumentBuilder()
            For i = 1 To dokument.NumberOfPages
                Dim stranaBuilder = builder.AddPage(dokument, i)
                If i = strana Then stranaBuilder.AddPng(pPodpisPng, miesto.Value)
            Next
            File.WriteAllBytes(pCiel, builder.Build())
        End Using
    End Sub

    Private Shared Function Ocisti(s As String) As String
        Return s.Trim().TrimEnd(":"c, "."c, ","c)
    End Function

End Class
